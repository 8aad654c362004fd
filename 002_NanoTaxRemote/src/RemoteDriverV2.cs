using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Text;
using System.Threading;
using System.Text.RegularExpressions;
using System.Threading.Tasks;
using System.Net.WebSockets;
using System.Linq;

namespace NanoTaxRemote
{
    public class RemoteDriverV2 : IDisposable
    {
        /// <summary>
        /// Null until the first request; PrepareSocketAsync creates it and replaces it whenever its
        /// state is not Open.
        /// </summary>
        private ClientWebSocket webSocket;
        private readonly string remoteIp;
        /// <summary>
        /// SetDeviceConfig throws when this is empty; without it, EnsureHostRunning does nothing.
        /// </summary>
        public string NanotaxExePath { get; set; }
        public bool AutoManageHostLifetime { get; set; }
        /// <summary>
        /// Milliseconds covering connect, send and receive together for one request; the default is
        /// 8000.
        /// </summary>
        public int Timeout { get; set; }
        public RemoteDriverV2(string remoteIp)
        {
            // Any colon counts as a port already given, so "devicehost" becomes "devicehost:1453"
            // and "devicehost:9000" stays unchanged; an IPv6 literal also gets no port added.
            if (!remoteIp.Contains(":"))
            {
                remoteIp += ":1453";
            }
            this.remoteIp = remoteIp;
            Timeout = 8000;
        }
        public async Task<SignatureReply> RequestSignatureAsync(string signText, EData eData)
        {
            if (AutoManageHostLifetime)
            {
                EnsureHostRunning();
            }
            // One deadline spans every step, so time spent connecting shortens the time left to
            // wait for the reply.
            var cancel = new CancellationTokenSource(Timeout);
            var isSocketReady = await PrepareSocketAsync(cancel);
            if (isSocketReady == false)
            {
                return new SignatureReply { ReplyCode = ReplyCode.ConnectionError };
            }
            // The frame is SIGN/<signText>/@field;field;...@/ with the EData fields joined by
            // semicolons; nothing inside signText or the fields is escaped.
            var message = new StringBuilder();
            message.Append("SIGN/");
            message.Append(signText);
            message.Append("/@");
            message.Append(string.Join(";", eData.To17FieldsArray()));
            message.Append("@/");
            var bytes = Encoding.UTF8.GetBytes(message.ToString());
            await webSocket.SendAsync(new ArraySegment<byte>(bytes), WebSocketMessageType.Text, true, cancel.Token);
            if (cancel.IsCancellationRequested)
            {
                return new SignatureReply { ReplyCode = ReplyCode.Timeout };
            }
            return await ParseSignatureReplyAsync(cancel);
        }

        public void TerminateHost()
        {
            // Kills every "NanoTaxLite" process it finds.
            var p = Process.GetProcessesByName("NanoTaxLite");
            if (p.Length > 0)
            {
                foreach (var host in p)
                {
                    // Kill returns without waiting for the process to exit; SetDeviceConfig polls
                    // afterwards for that reason.
                    host.Kill();
                }
            }
        }
        public async Task<ReplyCode> RequestZAsync()
        {
            if (AutoManageHostLifetime)
            {
                EnsureHostRunning();
            }
            var cancel = new CancellationTokenSource(Timeout);
            var isSocketReady = await PrepareSocketAsync(cancel);
            if (isSocketReady == false)
            {
                return ReplyCode.ConnectionError;
            }
            var bytes = Encoding.UTF8.GetBytes("Ζ/");
            await webSocket.SendAsync(new ArraySegment<byte>(bytes), WebSocketMessageType.Text, true, cancel.Token);
            if (cancel.IsCancellationRequested)
            {
                return ReplyCode.Timeout;
            }
            var reply = await ParseReplyAsync(cancel);
            // ParseReplyAsync returns null when the deadline passed just after the reply arrived.
            if (reply == null)
                return ReplyCode.Timeout;
            // Only the exact lowercase string "ok" counts as success.
            if (reply.Equals("ok") == false)
                return GetReplyCode(reply);
            return ReplyCode.Success;
        }
        public async Task<ReplyCode> RequestXAsync()
        {
            if (AutoManageHostLifetime)
            {
                EnsureHostRunning();
            }
            var cancel = new CancellationTokenSource(Timeout);
            var isSocketReady = await PrepareSocketAsync(cancel);
            if (isSocketReady == false)
            {
                return ReplyCode.ConnectionError;
            }
            var bytes = Encoding.UTF8.GetBytes("X/");
            await webSocket.SendAsync(new ArraySegment<byte>(bytes), WebSocketMessageType.Text, true, cancel.Token);
            if (cancel.IsCancellationRequested)
            {
                return ReplyCode.Timeout;
            }
            var reply = await ParseReplyAsync(cancel);
            if (reply == null)
                return ReplyCode.Timeout;
            if (reply.Equals("ok") == false)
                return GetReplyCode(reply);
            return ReplyCode.Success;
        }
        public async Task<DeviceStatus> RequestDeviceInfoAsync()
        {

            if (AutoManageHostLifetime)
            {
                EnsureHostRunning();
            }
            var cancel = new CancellationTokenSource(Timeout);
            var isSocketReady = await PrepareSocketAsync(cancel);
            if (isSocketReady == false)
            {
                return new DeviceStatus { ReplyCode = ReplyCode.ConnectionError };
            }
            var bytes = Encoding.UTF8.GetBytes("STATUS/");
            await webSocket.SendAsync(new ArraySegment<byte>(bytes), WebSocketMessageType.Text, true, cancel.Token);
            if (cancel.IsCancellationRequested)
            {
                return new DeviceStatus { ReplyCode = ReplyCode.Timeout };
            }
            var reply = await ParseReplyAsync(cancel);
            if (reply == null)
                return new DeviceStatus { ReplyCode = ReplyCode.Timeout };
            if (reply.StartsWith("ERR;"))
                return new DeviceStatus { ReplyCode = GetReplyCode(reply) };
            // Fields are read by position as id|lastZ|currentZ|daily|capacity|ticks, so
            // "D1|4|5|12|100|0" gives CurrentZ 5 and a DeviceClock of DateTime ticks 0.
            var values = reply.Split('|');
            return new DeviceStatus
            {
                DeviceId = values[0],
                LastUploadedZ = int.Parse(values[1]),
                CurrentZ = int.Parse(values[2]),
                DailyNumberOfSignatures = int.Parse(values[3]),
                ZCapacity = int.Parse(values[4]),
                DeviceClock = new DateTime(long.Parse(values[5])),
                ReplyCode = ReplyCode.Success
            };
        }
        public async Task<ReplyCode> QueryDeviceStatusAsync()
        {
            if (AutoManageHostLifetime)
            {
                EnsureHostRunning();
            }
            var cancel = new CancellationTokenSource(Timeout);
            var isSocketReady = await PrepareSocketAsync(cancel);
            if (isSocketReady == false)
            {
                return ReplyCode.ConnectionError;
            }
            // Unlike RequestDeviceInfoAsync, this sends PING/ and reports only a code, with no
            // device fields.
            var bytes = Encoding.UTF8.GetBytes("PING/");
            await webSocket.SendAsync(new ArraySegment<byte>(bytes), WebSocketMessageType.Text, true, cancel.Token);
            if (cancel.IsCancellationRequested)
            {
                return ReplyCode.Timeout;
            }
            var reply = await ParseReplyAsync(cancel);
            if (reply == null)
                return ReplyCode.Timeout;
            // A reply other than "ok" that GetReplyCode does not recognise is returned as Unknown.
            if (reply.Equals("ok") == false)
                return GetReplyCode(reply);
            return ReplyCode.Success;
        }
        public async Task SetDeviceConfig(DeviceConfiguration deviceConfiguration)
        {
            // Checked before any process is touched, so a missing path leaves a running host
            // alone.
            if (string.IsNullOrEmpty(NanotaxExePath))
            {
                throw new Exception("You must set NanotaxExePath property before invoke this method");
            }
            // Kills every host process, then polls once per second until no "NanoTaxLite" process
            // remains, with no upper limit on the wait.
            var p = Process.GetProcessesByName("NanoTaxLite");
            if (p.Length > 0)
            {
                TerminateHost();
                while (p != null && p.Length > 0)
                {
                    await Task.Delay(1000);
                    p = Process.GetProcessesByName("NanoTaxLite");
                }
            }
            // Each switch is its flag followed directly by the value with no space; a null or
            // empty string, or a null bool, leaves the switch out.
            var parameters = new List<string>();
            if (deviceConfiguration.AESKey?.Length > 0)
                parameters.Add("-aeskey" + deviceConfiguration.AESKey);
            if (deviceConfiguration.DeviceIP?.Length > 0)
                parameters.Add("-deviceip" + deviceConfiguration.DeviceIP);
            if (deviceConfiguration.EnableTypeB != null)
                parameters.Add("-typeb" + (deviceConfiguration.EnableTypeB == true ? "on" : "off"));
            if (deviceConfiguration.FiscalFolder?.Length > 0)
                parameters.Add("-fiscalfolder" + deviceConfiguration.FiscalFolder);
            if (deviceConfiguration.FiscalFolderBackup?.Length > 0)
                parameters.Add("-fiscalfolderbackup" + deviceConfiguration.FiscalFolderBackup);
            if (deviceConfiguration.Headless != null)
                parameters.Add("-headless" + (deviceConfiguration.Headless == true ? "on" : "off"));
            if (deviceConfiguration.UploadUrl?.Length > 0)
                parameters.Add("-uploadurl" + deviceConfiguration.UploadUrl);
            // Each switch is quoted so that a value with spaces stays one argument; backslashes
            // before the closing quote are doubled so that they don't escape it.
            Process.Start(NanotaxExePath, string.Join(" ", parameters.Select(a => "\"" + Regex.Replace(a, @"(\\+)$", "$1$1") + "\"")));
            // A fixed three-second pause before returning; the started process is not inspected.
            await Task.Delay(3000);
        }
        public void Dispose()
        {
            // Only the socket is released; any host process keeps running.
            webSocket?.Dispose();
        }
        /// <summary>
        /// Returns true when the socket is already Open or has just connected. Any exception,
        /// including cancellation at the deadline, gives false, which callers report as
        /// ConnectionError. A socket left behind by a failed connect stays in the field and is
        /// replaced on the next call because its state is not Open.
        /// </summary>
        private async Task<bool> PrepareSocketAsync(CancellationTokenSource cancel)
        {
            try
            {
                if (webSocket == null)
                {
                    webSocket = new ClientWebSocket();
                    await webSocket.ConnectAsync(new Uri($"ws://{remoteIp}/nanotax"), cancel.Token);
                    return true;
                }
                else
                {
                    if (webSocket.State != WebSocketState.Open)
                    {
                        // Closing a socket that never opened or was aborted can throw; that is
                        // ignored because the socket is discarded next.
                        try
                        {
                            await webSocket.CloseAsync(WebSocketCloseStatus.NormalClosure, "", cancel.Token);
                        }
                        catch { }
                        webSocket.Dispose();
                        webSocket = new ClientWebSocket();
                        await webSocket.ConnectAsync(new Uri($"ws://{remoteIp}/nanotax"), cancel.Token);
                        return true;
                    }
                    return true;
                }
            }
            catch (Exception)
            {
                return false;
            }
        }
        /// <summary>
        /// Every caller ignores the result; Process.Start returns without waiting for the new host
        /// to accept connections.
        /// </summary>
        private bool EnsureHostRunning()
        {
            if (!string.IsNullOrEmpty(NanotaxExePath))
            {
                // Starts the executable only when no "NanoTaxLite" process runs; the result reports
                // whether one exists afterwards.
                if (Process.GetProcessesByName("NanoTaxLite").Length == 0)
                {
                    Process.Start(NanotaxExePath);
                }
                return Process.GetProcessesByName("NanoTaxLite").Length > 0;
            }
            return false;
        }
        /// <summary>
        /// The 1024-byte buffer is reused for each frame, so each frame's Count bytes are copied
        /// out before the next receive. A 2500-byte reply arrives as 1024+1024+452 bytes and is
        /// decoded as UTF-8 only once the message is complete, so a character split across frames
        /// stays intact.
        /// </summary>
        private async Task<string> ParseReplyAsync(CancellationTokenSource cancel)
        {
            var arraySegment = new ArraySegment<byte>(new byte[1024]);
            var allBytes = new List<byte>();
            WebSocketReceiveResult response;
            do
            {
                response = await webSocket.ReceiveAsync(arraySegment, cancel.Token);
                for (int i = 0; i < response.Count; i++)
                {
                    allBytes.Add(arraySegment.Array[i]);
                }
            } while (response.EndOfMessage == false);
            if (cancel.IsCancellationRequested)
            {
                return null;
            }
            if (response.EndOfMessage)
            {
                return Encoding.UTF8.GetString(allBytes.ToArray());
            }
            return null;
        }
        /// <summary>
        /// A success reply is "signature;qrUrl", split at semicolons. An error reply is kept raw in
        /// Signature. A null from ParseReplyAsync maps to Unknown here, not to Timeout as in the
        /// other requests.
        /// </summary>
        private async Task<SignatureReply> ParseSignatureReplyAsync(CancellationTokenSource cancel)
        {
            var reply = await ParseReplyAsync(cancel);
            if (reply != null)
            {
                if (reply.StartsWith("ERR;"))
                    return new SignatureReply { Signature = reply, ReplyCode = GetReplyCode(reply) };
                var values = reply.Split(';');
                return new SignatureReply { Signature = values[0], QRCodeUrl = values[1], ReplyCode = ReplyCode.Success };
            }
            return new SignatureReply { ReplyCode = ReplyCode.Unknown };
        }
        /// <summary>
        /// Matches by prefix in a fixed order; "ERR;Z" is checked before the broader codes, and an
        /// unmatched reply maps to Unknown.
        /// </summary>
        private ReplyCode GetReplyCode(string reply)
        {
            if (reply.StartsWith("ERR;PAPEREND"))
            {
                return ReplyCode.PaperEnd;
            }
            if (reply.StartsWith("ERR;Z"))
            {
                return ReplyCode.ZPass24;
            }
            if (reply.StartsWith("ERR;UNKNOWN"))
            {
                return ReplyCode.Unknown;
            }
            if (reply.StartsWith("ERR;NOCONNECTION"))
            {
                return ReplyCode.DeviceConnectionError;
            }
            if (reply.StartsWith("ERR;DISABLED"))
            {
                return ReplyCode.Disabled;
            }
            return ReplyCode.Unknown;
        }
    }
}
