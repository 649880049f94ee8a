/*
 * Skips bullet damage to a player limb while left Control is held, using a Harmony prefix on
 * BulletDamage.
 */
using HarmonyLib;
using UnityEngine;
using Player;

namespace DownInFront
{
    [HarmonyPatch(typeof(Dam_PlayerDamageLimb), nameof(Dam_PlayerDamageLimb.BulletDamage))]
    internal static class Patch_DownInFront
    {
        public static bool Prefix(Dam_PlayerDamageLimb __instance)
        {
            if (Input.GetKey(KeyCode.LeftControl))
            {
                // Returning false tells Harmony to skip the original BulletDamage, so no damage
                // applies.
                return false;
            }
            return true;
        }
    }
}
