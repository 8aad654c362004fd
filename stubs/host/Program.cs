// Stand-in for the signing host service in front of the fiscal signature device. It serves, on
// this machine only (-listen, 127.0.0.1 when not given):
//   TCP 9403   the length-prefixed frames of RemoteDriver,
//   ws  1453   /nanotax, the text commands of RemoteDriverV2,
//   TCP 9404   the device's own status frames (STX, code, "/"-led fields, ETX, two checksum digits)
//              that NanoTaxLite's device link asks.
// Switches are written as RemoteDriverV2.SetDeviceConfig writes them, the value right after the
// name: -aeskey -deviceip -typebon/off -fiscalfolder -fiscalfolderbackup -headlesson/off -uploadurl,
// and for tries of the limits -zcapacity and -dailylimit.
using System.Net;
using System.Net.Sockets;
using System.Net.WebSockets;
using System.Text;
using NanoTaxHost;

var device = new Device();
string listen = "127.0.0.1";
foreach (var arg in args)
{
    string Value(string name) => arg.Substring(name.Length);
    if (arg.StartsWith("-fiscalfolderbackup")) device.FiscalFolderBackup = Value("-fiscalfolderbackup");
    else if (arg.StartsWith("-fiscalfolder")) device.FiscalFolder = Value("-fiscalfolder");
    else if (arg.StartsWith("-uploadurl")) device.UploadUrl = Value("-uploadurl");
    else if (arg.StartsWith("-zcapacity")) device.ZCapacity = int.Parse(Value("-zcapacity"));
    else if (arg.StartsWith("-dailylimit")) device.DailyLimit = int.Parse(Value("-dailylimit"));
    else if (arg.StartsWith("-listen")) listen = Value("-listen");
    else if (!(arg.StartsWith("-aeskey") || arg.StartsWith("-deviceip") || arg.StartsWith("-typeb") || arg.StartsWith("-headless")))
        Console.Error.WriteLine($"unknown switch {arg}");
}

TcpListener driverPort, devicePort;
try
{
    driverPort = new TcpListener(IPAddress.Parse(listen), 9403);
    driverPort.Start();
    devicePort = new TcpListener(IPAddress.Parse(listen), 9404);
    devicePort.Start();
}
catch (SocketException ex)
{
    // Another host holds the ports already: this one is not needed.
    Console.Error.WriteLine($"NanoTaxLite host not started: {ex.Message}");
    return 1;
}

_ = Task.Run(() => Serve(driverPort, ServeDriver));
_ = Task.Run(() => Serve(devicePort, ServeDevice));

var builder = WebApplication.CreateBuilder();
builder.Logging.ClearProviders();
builder.WebHost.UseUrls($"http://{listen}:1453");
var app = builder.Build();
app.UseWebSockets();
app.Map("/nanotax", async context =>
{
    if (!context.WebSockets.IsWebSocketRequest)
    {
        context.Response.StatusCode = 400;
        return;
    }
    using var socket = await context.WebSockets.AcceptWebSocketAsync();
    var buffer = new byte[4096];
    while (socket.State == WebSocketState.Open)
    {
        var message = new MemoryStream();
        WebSocketReceiveResult result;
        do
        {
            result = await socket.ReceiveAsync(buffer, CancellationToken.None);
            message.Write(buffer, 0, result.Count);
        } while (!result.EndOfMessage);
        if (result.MessageType == WebSocketMessageType.Close)
            break;
        var reply = Encoding.UTF8.GetBytes(Command(Encoding.UTF8.GetString(message.ToArray())));
        await socket.SendAsync(reply, WebSocketMessageType.Text, true, CancellationToken.None);
    }
});
Console.WriteLine($"NanoTaxLite host on {listen}: 9403, ws 1453/nanotax, device 9404; fiscal folder {device.FiscalFolder}");
app.Run();
return 0;

string Command(string command)
{
    if (command.StartsWith("SIGN/"))
    {
        // SIGN/text/@field;field;...@/
        var body = command.Substring(5);
        int at = body.LastIndexOf("/@");
        if (at < 0 || !body.EndsWith("@/"))
            return "ERR;UNKNOWN";
        return device.Sign(body.Substring(0, at), body.Substring(at + 2, body.Length - at - 4));
    }
    return command switch
    {
        "Ζ/" => device.Z(),
        "X/" => device.X(),
        "STATUS/" => device.Status(),
        "PING/" => "ok",
        _ => "ERR;UNKNOWN",
    };
}

async Task Serve(TcpListener listener, Func<NetworkStream, Task> serve)
{
    while (true)
    {
        var client = await listener.AcceptTcpClientAsync();
        _ = Task.Run(async () =>
        {
            using (client)
            {
                try { await serve(client.GetStream()); }
                catch (IOException) { }
            }
        });
    }
}

async Task ServeDriver(NetworkStream stream)
{
    // One command byte, then for 1 a text and for 22 a text and the 17 fields joined with "/",
    // each as a 4-byte length and its bytes. The reply is a 4-byte length and ASCII text.
    var command = new byte[1];
    while (await stream.ReadAsync(command) == 1)
    {
        string reply = command[0] switch
        {
            1 => device.Sign(await ReadBlock(stream), "").Split(';')[0],
            22 => device.Sign(await ReadBlock(stream), await ReadBlock(stream)),
            3 => device.Z(),
            4 => device.X(),
            5 => device.Status(),
            _ => "ERR;UNKNOWN",
        };
        var bytes = Encoding.ASCII.GetBytes(reply);
        await stream.WriteAsync(BitConverter.GetBytes(bytes.Length));
        await stream.WriteAsync(bytes);
    }
}

async Task<string> ReadBlock(NetworkStream stream)
{
    var length = new byte[4];
    await stream.ReadExactlyAsync(length);
    var block = new byte[BitConverter.ToInt32(length)];
    await stream.ReadExactlyAsync(block);
    return Encoding.UTF8.GetString(block);
}

async Task ServeDevice(NetworkStream stream)
{
    // A status request "S" is answered with the two status bytes as hex fields.
    while (true)
    {
        var frame = new List<byte>();
        while (frame.Count < 3 || frame[^3] != 0x03)
        {
            int b = stream.ReadByte();
            if (b < 0) return;
            frame.Add((byte)b);
        }
        if (frame[0] != 0x02 || !frame.TakeLast(2).SequenceEqual(CheckSum(frame.Take(frame.Count - 2))) || frame[1] != (byte)'S')
            return;
        var reply = new List<byte> { 0x02, (byte)'S' };
        reply.AddRange(Encoding.ASCII.GetBytes($"/{device.Status1():X2}/{device.Status2():X2}"));
        reply.Add(0x03);
        reply.AddRange(CheckSum(reply));
        await stream.WriteAsync(reply.ToArray());
    }
}

// The last two decimal digits of the byte sum from STX through ETX, as ASCII digits.
byte[] CheckSum(IEnumerable<byte> bytes)
{
    int sum = bytes.Sum(b => b);
    return new[] { (byte)('0' + sum % 100 / 10), (byte)('0' + sum % 10) };
}
