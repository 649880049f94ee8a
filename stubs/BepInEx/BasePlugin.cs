// Stand-in for BepInEx.Unity.IL2CPP.BasePlugin, the base class of an IL2CPP plug-in: the loader
// creates it and calls Load(); Log is a log source named after the plug-in.
using System.Reflection;
using BepInEx.Logging;

namespace BepInEx.Unity.IL2CPP
{
    public abstract class BasePlugin
    {
        public ManualLogSource Log { get; }

        protected BasePlugin()
        {
            Log = new ManualLogSource(GetType().GetCustomAttribute<BepInPlugin>().Name);
        }

        public abstract void Load();
    }
}
