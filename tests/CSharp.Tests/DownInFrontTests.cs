using System;
using System.IO;
using System.Linq;
using System.Reflection;
using BepInEx;
using BepInEx.Unity.IL2CPP;
using UnityEngine;
using Xunit;

namespace CSharp.Tests
{
    public class DownInFrontTests
    {
        [Fact]
        public void SkipsShotsWhileLeftControlIsHeld()
        {
            // The build copies DownInFront.dll beside this assembly (its folder is the base directory).
            // Loaded as the BepInEx loader does: find the [BepInPlugin] BasePlugin, create it, call Load().
            string dir = AppDomain.CurrentDomain.BaseDirectory;
            Assembly dll = Assembly.LoadFrom(Path.Combine(dir, "DownInFront.dll"));
            Type type = dll.GetTypes().First(t => t.IsSubclassOf(typeof(BasePlugin)) && t.GetCustomAttribute<BepInPlugin>() != null);
            ((BasePlugin)Activator.CreateInstance(type)).Load();

            Dam_PlayerDamageLimb limb = new Dam_PlayerDamageLimb();
            Input.SetKey(KeyCode.LeftControl, true);
            limb.BulletDamage(25);
            Assert.Equal(100f, limb.Health);

            Input.SetKey(KeyCode.LeftControl, false);
            limb.BulletDamage(25);
            Assert.Equal(75f, limb.Health);
        }
    }
}
