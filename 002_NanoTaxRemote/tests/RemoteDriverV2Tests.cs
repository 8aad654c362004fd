/*
 * Runs RemoteDriverV2, which sends text commands to the host over its websocket on 1453, against a
 * fresh host for each test. The tests check reply codes and how device errors map to them, the
 * restart done by SetDeviceConfig, a host started automatically, and TerminateHost.
 */
using System.Diagnostics;
using NanoTaxRemote;
using Xunit;

public class RemoteDriverV2Tests : IDisposable
{
    public RemoteDriverV2Tests() => Host.Start();

    public void Dispose() => Host.Stop();

    [Fact]
    public async Task SignZXInfoAndPing()
    {
        using var driver = new RemoteDriverV2("127.0.0.1");
        var before = await driver.RequestDeviceInfoAsync();

        var reply = await driver.RequestSignatureAsync("RECEIPT\nTOTAL 1530.78", RemoteDriverTests.Fields);
        var open = await driver.RequestDeviceInfoAsync();

        Assert.Equal(ReplyCode.Success, reply.ReplyCode);
        Assert.Matches("^[0-9A-F]{40}$", reply.Signature);
        Assert.Contains(reply.Signature, reply.QRCodeUrl);
        Assert.Equal(ReplyCode.Success, open.ReplyCode);
        // The count is compared relative to the first reading, because counters persist in
        // device.state.
        Assert.Equal(before.DailyNumberOfSignatures + 1, open.DailyNumberOfSignatures);
        Assert.Equal(ReplyCode.Success, await driver.QueryDeviceStatusAsync());
        Assert.Equal(ReplyCode.Success, await driver.RequestXAsync());
        Assert.Equal(ReplyCode.Success, await driver.RequestZAsync());
        var closed = await driver.RequestDeviceInfoAsync();
        Assert.Equal(open.CurrentZ + 1, closed.CurrentZ);
        Assert.Equal(0, closed.DailyNumberOfSignatures);
    }

    [Fact]
    public async Task DeviceErrorsMapToReplyCodes()
    {
        Host.Start("-dailylimit0");
        using (var driver = new RemoteDriverV2("127.0.0.1"))
        {
            var reply = await driver.RequestSignatureAsync("RECEIPT", RemoteDriverTests.Fields);
            // The test expects ZPass24 for the host's "ERR;Z…" refusal under a daily limit of 0,
            // and the raw reply is kept in Signature.
            Assert.Equal(ReplyCode.ZPass24, reply.ReplyCode);
            Assert.StartsWith("ERR;Z", reply.Signature);
        }

        // Restarts the host with a Z capacity equal to its current Z (say CurrentZ 12 gives
        // -zcapacity12). CurrentZ >= ZCapacity then holds, so both Sign and Z answer ERR;DISABLED.
        var info = await new RemoteDriverV2("127.0.0.1").RequestDeviceInfoAsync();
        Host.Start($"-zcapacity{info.CurrentZ}");
        using (var driver = new RemoteDriverV2("127.0.0.1"))
        {
            Assert.Equal(ReplyCode.Disabled, (await driver.RequestSignatureAsync("RECEIPT", RemoteDriverTests.Fields)).ReplyCode);
            Assert.Equal(ReplyCode.Disabled, await driver.RequestZAsync());
        }
    }

    [Fact]
    public async Task NoHostListeningIsAConnectionError()
    {
        Host.Stop();
        using var driver = new RemoteDriverV2("127.0.0.1");
        Assert.Equal(ReplyCode.ConnectionError, (await driver.RequestSignatureAsync("RECEIPT", RemoteDriverTests.Fields)).ReplyCode);
        Assert.Equal(ReplyCode.ConnectionError, await driver.QueryDeviceStatusAsync());
    }

    [Fact]
    public async Task SetDeviceConfigRestartsTheHostWithItsFiscalFolder()
    {
        // A fresh GUID folder starts empty. The space in the name means the path must reach the
        // host as one argument for the file to land there.
        var folder = Path.Combine(Path.GetTempPath(), "nanotax fiscal-" + Guid.NewGuid().ToString("N"));
        Process.Start(Host.ExePath, "-listen127.0.0.2");
        using var driver = new RemoteDriverV2("127.0.0.1") { NanotaxExePath = Host.ExePath };
        await driver.SetDeviceConfig(new DeviceConfiguration { FiscalFolder = folder, Headless = true, EnableTypeB = false }).WaitAsync(TimeSpan.FromSeconds(30));
        Host.WaitListening();

        var reply = await driver.RequestSignatureAsync("RECEIPT IN NEW FOLDER", RemoteDriverTests.Fields);

        // Exactly one file is expected. Its name carries the signature, and its contents start
        // with the text, then a newline and the fields.
        var kept = Assert.Single(Directory.GetFiles(folder));
        Assert.Contains(reply.Signature, kept);
        Assert.StartsWith("RECEIPT IN NEW FOLDER", File.ReadAllText(kept));
    }

    [Fact]
    public async Task AutoManagedHostIsStartedWhenNoneRuns()
    {
        Host.Stop();
        using var driver = new RemoteDriverV2("127.0.0.1") { NanotaxExePath = Host.ExePath, AutoManageHostLifetime = true, Timeout = 15000 };
        // The test expects ConnectionError on this first call while the host is not yet running,
        // and then a host listening afterwards.
        Assert.Equal(ReplyCode.ConnectionError, await driver.QueryDeviceStatusAsync());
        Host.WaitListening();
        var started = Process.GetProcessesByName("NanoTaxLite").Single();
        Assert.Equal(ReplyCode.Success, await driver.QueryDeviceStatusAsync());
        // The same process id shows that the second call did not start another host.
        Assert.Equal(started.Id, Process.GetProcessesByName("NanoTaxLite").Single().Id);
    }

    [Fact]
    public void TerminateHostEndsTheRunningHosts()
    {
        Process.Start(Host.ExePath, "-listen127.0.0.2");
        // Taken before TerminateHost runs: the constructor's host plus the one on 127.0.0.2. Each
        // must exit within 5 s, and none may remain.
        var running = Process.GetProcessesByName("NanoTaxLite");
        new RemoteDriverV2("127.0.0.1") { NanotaxExePath = Host.ExePath }.TerminateHost();
        Assert.All(running, host => Assert.True(host.WaitForExit(5000)));
        Assert.Empty(Process.GetProcessesByName("NanoTaxLite"));
    }
}
