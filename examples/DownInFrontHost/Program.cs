// Plays the host's part for DownInFront: loads DownInFront.dll as the BepInEx loader does, then
// plays the game from the arguments: a number shoots one limb for that much damage and prints
// its health, "ctrl" toggles left Control held.
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using BepInEx;
using BepInEx.Unity.IL2CPP;
using UnityEngine;

static class Program
{
    static void Main(string[] args)
    {
        var dll = Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DownInFront.dll"));
        var type = dll.GetTypes().First(t => t.IsSubclassOf(typeof(BasePlugin)) && t.GetCustomAttribute<BepInPlugin>() != null);
        ((BasePlugin)Activator.CreateInstance(type)).Load();

        var limb = new Dam_PlayerDamageLimb();
        var ctrl = false;
        foreach (var arg in args)
        {
            if (arg == "ctrl")
            {
                ctrl = !ctrl;
                Input.SetKey(KeyCode.LeftControl, ctrl);
            }
            else
            {
                limb.BulletDamage(float.Parse(arg));
                Console.WriteLine(limb.Health);
            }
        }
    }
}
