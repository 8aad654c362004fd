// Calls RemoteDriver's signature, QR, status, X and Z calls and RemoteDriverV2's signature, ping,
// device info, X and Z calls against the signing host on this machine and prints what comes back.
// Usage: Example [host-executable]; with the host's path, RemoteDriverV2 also restarts the host with
// a new fiscal folder (SetDeviceConfig), signs once more and pings with AutoManageHostLifetime on.
// It does not call TerminateHost: the restarted host keeps running.
using NanoTaxRemote;

var eData = new EData
{
    IssuerTIN = "123456789", CustomerTIN = "987654321", ReceiptType = "173", ReceiptSeriesType = "A",
    ReceiptNo = "1", NetA = 10m, VAT_A = 2.4m, ReceiptTotal = 12.4m, CurrencyType = "EUR",
};

using (var driver = new RemoteDriver("127.0.0.1"))
{
    Console.WriteLine("RemoteDriver");
    Console.WriteLine($"  signature:         {await driver.RequestSignatureAsync("RECEIPT 1\nTOTAL 12.40")}");
    Console.WriteLine($"  signature, fields: {await driver.RequestSignatureAsync("RECEIPT 2\nTOTAL 12.40", eData)}");
    var qr = await driver.RequestSignatureWithQRAsync("RECEIPT 3\nTOTAL 12.40", eData);
    Console.WriteLine($"  signature, QR:     {qr?.Signature} {qr?.QRCodeUrl}");
    PrintStatus("  status:            ", await driver.RequestStatusAsync());
    Console.WriteLine($"  X report:          {await driver.RequestXAsync()}");
    Console.WriteLine($"  Z report:          {await driver.RequestZAsync()}");
    PrintStatus("  status after Z:    ", await driver.RequestStatusAsync());
}

using (var driver = new RemoteDriverV2("127.0.0.1"))
{
    Console.WriteLine("RemoteDriverV2");
    var reply = await driver.RequestSignatureAsync("RECEIPT 4\nTOTAL 12.40", eData);
    Console.WriteLine($"  signature:         {reply.ReplyCode} {reply.Signature} {reply.QRCodeUrl}");
    Console.WriteLine($"  ping:              {await driver.QueryDeviceStatusAsync()}");
    PrintStatus("  device info:       ", await driver.RequestDeviceInfoAsync());
    Console.WriteLine($"  X report:          {await driver.RequestXAsync()}");
    Console.WriteLine($"  Z report:          {await driver.RequestZAsync()}");
    PrintStatus("  device info:       ", await driver.RequestDeviceInfoAsync());
}

if (args.Length > 0)
{
    // A new driver: a websocket opened before the restart is not reopened by the driver.
    using var driver = new RemoteDriverV2("127.0.0.1") { NanotaxExePath = args[0] };
    var folder = Path.Combine(Path.GetTempPath(), "nanotax-fiscal-example");
    await driver.SetDeviceConfig(new DeviceConfiguration { FiscalFolder = folder, Headless = true });
    var reply = await driver.RequestSignatureAsync("RECEIPT 5\nTOTAL 12.40", eData);
    Console.WriteLine($"  after restart:     {reply.ReplyCode} {reply.Signature}; fiscal folder {folder}: {Directory.GetFiles(folder).Length} file(s)");
    driver.AutoManageHostLifetime = true;
    Console.WriteLine($"  ping, auto-managed host: {await driver.QueryDeviceStatusAsync()}");
}

static void PrintStatus(string label, DeviceStatus s) =>
    Console.WriteLine($"{label}{s.Error ?? s.ReplyCode.ToString()} id {s.DeviceId}, last uploaded Z {s.LastUploadedZ}, Z {s.CurrentZ}, signatures today {s.DailyNumberOfSignatures}, Z capacity {s.ZCapacity}, clock {s.DeviceClock:u}");
