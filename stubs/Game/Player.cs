// Stand-in for the game's Player.PlayerAgent and Dam_PlayerDamageLimb: a limb of a player whose
// BulletDamage takes the damage off its health. BulletDamage is kept from being inlined so that
// callers go through Harmony's patch under Mono.
using System.Runtime.CompilerServices;

namespace Player
{
    public class PlayerAgent
    {
    }
}

public class Dam_PlayerDamageLimb
{
    public float Health = 100f;

    [MethodImpl(MethodImplOptions.NoInlining)]
    public void BulletDamage(float dam)
    {
        Health -= dam;
    }
}
