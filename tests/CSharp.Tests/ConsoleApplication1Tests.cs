using System;
using System.Diagnostics;
using System.IO;
using Xunit;

namespace CSharp.Tests
{
    public class ConsoleApplication1Tests
    {
        [Fact]
        public void OpensTheAddressInTheBrowser()
        {
            // The build copies ConsoleApplication1.exe and the stand-in stubs/iexplore.exe beside this assembly.
            string dir = AppDomain.CurrentDomain.BaseDirectory;
            ProcessStartInfo psi = new ProcessStartInfo("mono", "\"" + Path.Combine(dir, "ConsoleApplication1.exe") + "\"")
            {
                UseShellExecute = false,
                RedirectStandardOutput = true
            };
            psi.EnvironmentVariables["PATH"] = Path.Combine(dir, "stubs") + Path.PathSeparator + psi.EnvironmentVariables["PATH"];

            // The stand-in inherits the output pipe, so reading to the end waits for it too.
            using (Process p = Process.Start(psi))
                Assert.Equal("http://www.site.example/index.html", p.StandardOutput.ReadToEnd().Trim());
        }
    }
}
