// Stand-in for UnityEngine's KeyCode and Input.GetKey: whoever plays the keyboard holds and
// releases keys with SetKey, and GetKey tells whether a key is held.
using System.Collections.Generic;

namespace UnityEngine
{
    public enum KeyCode
    {
        LeftControl
    }

    public static class Input
    {
        private static readonly HashSet<KeyCode> s_Held = new HashSet<KeyCode>();

        public static bool GetKey(KeyCode key)
        {
            return s_Held.Contains(key);
        }

        public static void SetKey(KeyCode key, bool held)
        {
            if (held)
                s_Held.Add(key);
            else
                s_Held.Remove(key);
        }
    }
}
