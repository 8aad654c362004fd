/*
 * Runs RemoteDriver against a host started fresh for each test (constructor) and killed afterwards
 * (Dispose). The tests check signatures and device counters, the saved fiscal file, how replies
 * are framed and read, and the case where no host is running. Fields is the set of tax fields
 * shared with the RemoteDriverV2 tests.
 */
using System.Net;
using System.Net.Sockets;
using NanoTaxRemote;
using Xunit;

public class RemoteDriverTests : IDisposable
{
    public static readonly EData Fields = new EData
    {
        IssuerTIN = "123456789", CustomerTIN = "987654321", VariousInfo = "ΠΕΛΑΤΗΣ ΑΘΗΝΑ", ReceiptType = "173", ReceiptSeriesType = "A",
        ReceiptNo = "7", NetA = 1234.5m, VAT_A = 296.28m, ReceiptTotal = 1530.78m, CurrencyType = "EUR",
    };

    public RemoteDriverTests() => Host.Start();

    public void Dispose() => Host.Stop();

    [Fact]
    public async Task SignaturesCountOnTheDeviceAndZClosesTheDay()
    {
        using var driver = new RemoteDriver("127.0.0.1");
        // Counters are compared with this reading rather than with zero, because the host keeps
        // them in device.state across restarts.
        var before = await driver.RequestStatusAsync();

        var text = await driver.RequestSignatureAsync("RECEIPT\nTOTAL 1530.78");
        var withFields = await driver.RequestSignatureAsync("RECEIPT\nTOTAL 1530.78", Fields);
        var withQR = await driver.RequestSignatureWithQRAsync("RECEIPT\nTOTAL 1530.78", Fields);
        var open = await driver.RequestStatusAsync();

        // The host hashes with SHA-1 and formats it as uppercase hex, which gives 40 characters. A
        // text-only signature comes back without the link; the reply with fields keeps ";link".
        Assert.Matches("^[0-9A-F]{40}$", text);
        Assert.Matches("^[0-9A-F]{40};http", withFields);
        Assert.Matches("^[0-9A-F]{40}$", withQR.Signature);
        Assert.Contains(withQR.Signature, withQR.QRCodeUrl);
        // Each signature differs because the hash includes the day's signature count and the
        // fields.
        Assert.NotEqual(text, withQR.Signature);
        Assert.Equal("NTL00000001", open.DeviceId);
        Assert.Equal(before.DailyNumberOfSignatures + 3, open.DailyNumberOfSignatures);
        // Saved files are named Z_count_signature.txt. Single() requires exactly one match. The
        // fields are stored joined with "/", which is why the expected text has slashes around it.
        var kept = Directory.GetFiles(Path.Combine(Path.GetDirectoryName(Host.ExePath), "fiscal"), $"*{withFields.Split(';')[0]}.txt").Single();
        Assert.Contains("/ΠΕΛΑΤΗΣ ΑΘΗΝΑ/", File.ReadAllText(kept));

        Assert.Equal("ok", await driver.RequestXAsync());
        // An X report leaves the day's signature count unchanged.
        Assert.Equal(open.DailyNumberOfSignatures, (await driver.RequestStatusAsync()).DailyNumberOfSignatures);
        Assert.Equal("ok", await driver.RequestZAsync());
        var closed = await driver.RequestStatusAsync();
        // Z moves CurrentZ up by one, marks that Z as uploaded and resets the day's count to zero.
        Assert.Equal(open.CurrentZ + 1, closed.CurrentZ);
        Assert.Equal(closed.CurrentZ, closed.LastUploadedZ);
        Assert.Equal(0, closed.DailyNumberOfSignatures);
    }

    [Fact]
    public async Task EmptyTextIsNotSent()
    {
        using var driver = new RemoteDriver("127.0.0.1");
        // The test expects null for empty text. The host would answer "ERR;UNKNOWN", so this
        // result comes from the driver itself.
        Assert.Null(await driver.RequestSignatureAsync(""));
        Assert.Null(await driver.RequestSignatureWithQRAsync("", Fields));
    }

    [Fact]
    public async Task LimitReachedComesBackAsTheDevicesError()
    {
        // With a daily limit of 0, signing gets ERR;ZDAILYLIMIT, or ERR;Z24 if the open day is
        // older than 24 hours; both replies start with "ERR;Z".
        Host.Start("-dailylimit0");
        using var driver = new RemoteDriver("127.0.0.1");
        var reply = await driver.RequestSignatureWithQRAsync("RECEIPT", Fields);
        Assert.StartsWith("ERR;Z", reply.Signature);
        Assert.Null(reply.QRCodeUrl);
    }

    [Fact]
    public async Task RepliesAreReadWholeOrNotAtAll()
    {
        Host.Stop();
        // A plain listener takes the host's port 9403, so the test controls exactly which bytes
        // the driver receives.
        var service = new TcpListener(IPAddress.Loopback, 9403);
        service.Start();
        // An X report answered with these pieces, a moment apart; then the service closes or stalls.
        async Task<string> XReport(bool close, params byte[][] pieces)
        {
            using var driver = new RemoteDriver("127.0.0.1") { Timeout = 1000 };
            var reply = driver.RequestXAsync();
            using var client = await service.AcceptTcpClientAsync();
            // Reads the driver's command byte before any reply is sent.
            await client.GetStream().ReadAsync(new byte[1]);
            foreach (var piece in pieces)
            {
                await client.GetStream().WriteAsync(piece);
                await Task.Delay(100);
            }
            if (close)
                client.Client.Shutdown(SocketShutdown.Send);
            // The 10-second bound makes a driver that hangs fail the test instead of blocking it.
            return await reply.WaitAsync(TimeSpan.FromSeconds(10));
        }
        try
        {
            // The length prefix {2,0,0,0} is split across two writes, and "ok" follows; the driver
            // must join the pieces into "ok".
            Assert.Equal("ok", await XReport(false, new byte[] { 2, 0 }, new byte[] { 0, 0, (byte)'o', (byte)'k' }));
            // The connection is closed before any reply arrives, so the result is null.
            Assert.Null(await XReport(true));
            // The prefix announces 5 bytes but only "o" arrives and the connection stalls; after
            // the 1000 ms timeout the result is null, not the partial text.
            Assert.Null(await XReport(false, new byte[] { 5, 0, 0, 0, (byte)'o' }));
        }
        finally
        {
            service.Stop();
        }
    }

    [Fact]
    public async Task NoHostListeningIsNoCommunication()
    {
        Host.Stop();
        using var driver = new RemoteDriver("127.0.0.1");
        // With nothing on port 9403, status reports Error "ERR;NOCOMM" and a signature request
        // returns null.
        Assert.Equal("ERR;NOCOMM", (await driver.RequestStatusAsync()).Error);
        Assert.Null(await driver.RequestSignatureAsync("RECEIPT"));
    }
}
