/*
 * Registers as a BepInEx plugin and, on load, applies this assembly's Harmony patches.
 */
using BepInEx;
using BepInEx.Unity.IL2CPP;
using UnityEngine;
using HarmonyLib;

namespace DownInFront;

[BepInPlugin("Fenneren.DownInFront", "DownInFront", "1.0.0")]
public class Plugin : BasePlugin
{
    private Harmony m_Harmony;

    public override void Load()
    {
        m_Harmony = new Harmony("Fenneren.DownInFront");
        // PatchAll finds classes marked with HarmonyPatch, such as the damage prefix.
        m_Harmony.PatchAll();
        Log.LogInfo("DownInFront is loaded!");
    }
}
