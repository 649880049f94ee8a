using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Threading.Tasks;
using Xunit;

namespace CSharp.Tests
{
    public class SmallBasicProgramTests
    {
        // Runs SmallBasicProgram.exe (copied beside this assembly) on the sensor readings
        // "port value" and returns its first count output lines that start with prefix.
        // The program never ends, so it is killed then.
        static List<string> Run(string sensors, string prefix, int count)
        {
            string file = Path.GetTempFileName();
            File.WriteAllText(file, sensors.Replace(";", "\n"));
            ProcessStartInfo psi = new ProcessStartInfo("mono", "\"" + Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SmallBasicProgram.exe") + "\"")
            {
                UseShellExecute = false,
                RedirectStandardOutput = true
            };
            psi.EnvironmentVariables["EV3_SENSORS"] = file;
            List<string> lines = new List<string>();
            using (Process p = Process.Start(psi))
            {
                try
                {
                    Task.Run(() =>
                    {
                        string line;
                        while (lines.Count < count && (line = p.StandardOutput.ReadLine()) != null)
                            if (line.StartsWith(prefix)) lines.Add(line);
                    }).Wait(TimeSpan.FromSeconds(30));
                }
                finally
                {
                    if (!p.HasExited) p.Kill();
                    p.WaitForExit(10000);
                    File.Delete(file);
                }
            }
            return new List<string>(lines);
        }

        [Fact]
        public void WritesTheSixReadingsOfThreeStopsOnTheScreen()
        {
            // Each stop: ports 3 and 2 at 80 (follow), line() reads 2 and 3, then 3 and 2 at 40 (stop),
            // then raw readings of ports 1 and 4.
            string stop = "3 80;2 80;2 80;3 80;3 40;2 40;1 10{0};4 40{0};";
            List<string> lcd = Run(string.Format(stop, 1) + string.Format(stop, 2) + string.Format(stop, 3), "LCD.Write", 6);

            Assert.Equal(new[] {
                "LCD.Write 0 0 101", "LCD.Write 30 0 102", "LCD.Write 60 0 103",
                "LCD.Write 0 10 403", "LCD.Write 30 10 402", "LCD.Write 60 10 401" }, lcd);
        }

        [Fact]
        public void LineStopsTheMotorOnTheSideOnTheLine()
        {
            // Each loop reads ports 3 and 2 for the stop check (80: no stop), then 2 and 3 in line().
            string sensors = "3 80;2 80;2 10;3 80;" + "3 80;2 80;2 80;3 10;" + "3 80;2 80;2 10;3 10;" + "3 80;2 80;2 80;3 80";
            List<string> motor = Run(sensors, "Motor.Start", 7);

            Assert.Equal(new[] {
                "Motor.Start A 10",
                "Motor.Start B 0", "Motor.Start C 30",
                "Motor.Start B 30", "Motor.Start C 0",
                "Motor.Start BC 30",
                "Motor.Start BC 30" }, motor);
        }
    }
}
