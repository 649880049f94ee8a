// Replacement for Microsoft.SmallBasic.Library, Small Basic's run-time, which is not served here.
// Written from the calls in src/SmallBasicProgram/_SmallBasicProgram.cs: only the members it calls.
using System.Collections.Generic;
using System.Globalization;

namespace Microsoft.SmallBasic.Library
{
    /// <summary>
    /// A Small Basic value: text, a number written as text, or an array of values by index.
    /// </summary>
    public struct Primitive
    {
        private readonly string text;
        private readonly Dictionary<string, Primitive> array;

        private Primitive(string text, Dictionary<string, Primitive> array)
        {
            this.text = text;
            this.array = array;
        }

        private double Number
        {
            get
            {
                double number;
                return double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, out number) ? number : 0;
            }
        }

        public static implicit operator Primitive(double number)
        {
            return new Primitive(number.ToString(CultureInfo.InvariantCulture), null);
        }

        public static implicit operator Primitive(string text)
        {
            return new Primitive(text, null);
        }

        public static Primitive operator +(Primitive a, Primitive b)
        {
            return a.Number + b.Number;
        }

        public static Primitive operator -(Primitive a, Primitive b)
        {
            return a.Number - b.Number;
        }

        public static Primitive operator *(Primitive a, Primitive b)
        {
            return a.Number * b.Number;
        }

        public static Primitive operator <=(Primitive a, Primitive b)
        {
            return a.Number <= b.Number ? "True" : "False";
        }

        public static Primitive operator >=(Primitive a, Primitive b)
        {
            return a.Number >= b.Number ? "True" : "False";
        }

        public static Primitive operator >(Primitive a, Primitive b)
        {
            return a.Number > b.Number ? "True" : "False";
        }

        public static Primitive operator <(Primitive a, Primitive b)
        {
            return a.Number < b.Number ? "True" : "False";
        }

        /// <summary>
        /// A plain method, not an operator, since the program calls it by name.
        /// </summary>
        public static Primitive op_Or(Primitive a, Primitive b)
        {
            return ConvertToBoolean(a) || ConvertToBoolean(b) ? "True" : "False";
        }

        public static bool ConvertToBoolean(Primitive value)
        {
            return string.Equals(value.text, "True", System.StringComparison.OrdinalIgnoreCase);
        }

        /// <summary>
        /// Returns a copy of array with value at index.
        /// </summary>
        public static Primitive SetArrayValue(Primitive value, Primitive array, Primitive index)
        {
            var copy = array.array == null ? new Dictionary<string, Primitive>() : new Dictionary<string, Primitive>(array.array);
            copy[index.ToString()] = value;
            return new Primitive(null, copy);
        }

        public static Primitive GetArrayValue(Primitive array, Primitive index)
        {
            Primitive value;
            return array.array != null && array.array.TryGetValue(index.ToString(), out value) ? value : "";
        }

        public override string ToString()
        {
            return text ?? "";
        }
    }

    /// <summary>
    /// The program never shows the text window, so there is nothing to pause for.
    /// </summary>
    public static class TextWindow
    {
        public static void PauseIfVisible()
        {
        }
    }
}

namespace Microsoft.SmallBasic.Library.Internal
{
    /// <summary>
    /// Marks the program's start and end; a console program needs nothing set up or torn down.
    /// </summary>
    public static class SmallBasicApplication
    {
        public static void BeginProgram()
        {
        }

        public static void EndProgram()
        {
        }
    }
}
