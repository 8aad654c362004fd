/*
 * Helpers that let the tests start and stop the NanoTaxLite host process under stubs/. The
 * executable is found by walking up from the test output folder, choosing the Release or Debug
 * build the same way the tests were built. Start kills every running host first, launches a new
 * one, then waits until it accepts connections. Test parallelization is turned off because all
 * tests share one host process and its persisted counters.
 */
using System.Diagnostics;

// Starts and stops the signing host stand-in from stubs/ for the tests.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

public static class Host
{
    public static string ExePath
    {
        get
        {
            var dir = new DirectoryInfo(AppContext.BaseDirectory);
            while (!Directory.Exists(Path.Combine(dir.FullName, "stubs")))
                dir = dir.Parent;
            // Any output path containing "/Release/" selects the Release host; every other path
            // selects the Debug host.
            var config = AppContext.BaseDirectory.Contains("/Release/") ? "Release" : "Debug";
            return Path.Combine(dir.FullName, "stubs", "host", "bin", config, "net10.0", "NanoTaxLite");
        }
    }

    public static void Stop()
    {
        foreach (var p in Process.GetProcessesByName("NanoTaxLite"))
        {
            p.Kill();
            p.WaitForExit();
        }
    }

    /// <summary>
    /// A fresh host with the given switches, once its ports answer.
    /// </summary>
    public static void Start(string switches = "")
    {
        Stop();
        Process.Start(ExePath, switches);
        WaitListening();
    }

    public static void WaitListening()
    {
        // Tries up to 100 times, 100 ms apart (about ten seconds). Only port 1453 is probed; the
        // host starts its 9403 and 9404 listeners before the web server, so they are already open
        // by then.
        for (int i = 0; i < 100; i++)
        {
            try
            {
                using var client = new System.Net.Sockets.TcpClient("127.0.0.1", 1453);
                return;
            }
            catch (System.Net.Sockets.SocketException)
            {
                Thread.Sleep(100);
            }
        }
        throw new TimeoutException("host did not start");
    }
}
