// Stand-in for BepInEx's log source: LogInfo prints one line tagged with the source's name.
using System;

namespace BepInEx.Logging
{
    public class ManualLogSource
    {
        private readonly string m_Name;

        public ManualLogSource(string name)
        {
            m_Name = name;
        }

        public void LogInfo(object data)
        {
            Console.WriteLine($"[Info   :{m_Name}] {data}");
        }
    }
}
