/*
 * Opens a fixed web page in Internet Explorer, then exits.
 */
using System.Diagnostics;
 
namespace ConsoleApplication1
{
    class Program
    {
        static void Main(string[] args)
        {            
            // Start does not wait, so the browser outlives this process.
            Process.Start("iexplore.exe", "http://www.site.example/index.html");            
        }
    }
}
