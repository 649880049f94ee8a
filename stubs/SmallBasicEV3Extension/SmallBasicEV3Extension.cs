// Stand-in for SmallBasicEV3Extension, the LEGO EV3 brick (motors, sensors, screen), which is a
// device. Only the members src/SmallBasicProgram/_SmallBasicProgram.cs calls: motor and screen
// commands print one line each to standard output, and sensor readings come from the text file
// named by EV3_SENSORS, lines "port value", taken per port in order; a port's last value repeats.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using Microsoft.SmallBasic.Library;

namespace SmallBasicEV3Extension
{
    public static class Motor
    {
        public static void Start(Primitive ports, Primitive speed)
        {
            Console.WriteLine("Motor.Start {0} {1}", ports, speed);
        }

        public static void Move(Primitive ports, Primitive speed, Primitive degrees, Primitive brake)
        {
            Console.WriteLine("Motor.Move {0} {1} {2} {3}", ports, speed, degrees, brake);
        }

        public static void Stop(Primitive ports, Primitive brake)
        {
            Console.WriteLine("Motor.Stop {0} {1}", ports, brake);
        }
    }

    public static class Sensor
    {
        private static Dictionary<string, Queue<string>> readings;

        public static Primitive ReadPercent(Primitive port)
        {
            return Read(port);
        }

        public static Primitive ReadRawValue(Primitive port, Primitive index)
        {
            return Read(port);
        }

        private static Primitive Read(Primitive port)
        {
            if (readings == null)
            {
                readings = File.ReadAllLines(Environment.GetEnvironmentVariable("EV3_SENSORS"))
                    .Select(line => line.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries))
                    .GroupBy(parts => parts[0], parts => parts[1])
                    .ToDictionary(g => g.Key, g => new Queue<string>(g));
            }
            var values = readings[port.ToString()];
            return values.Count > 1 ? values.Dequeue() : values.Peek();
        }
    }

    public static class LCD
    {
        public static void Clear()
        {
            Console.WriteLine("LCD.Clear");
        }

        public static void Write(Primitive x, Primitive y, Primitive text)
        {
            Console.WriteLine("LCD.Write {0} {1} {2}", x, y, text);
        }
    }
}
