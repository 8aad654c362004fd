/*
 * Sends requests to a device service over one TCP connection on a fixed port and reads back one
 * reply per request. Each request is a command byte, followed for signatures by length-prefixed
 * UTF-8 blocks, and each reply is a 4-byte length followed by that many bytes read as ASCII. Every
 * request first calls CheckConnection, which creates or replaces the socket through CreateSocket;
 * ClearInputBuffer then drops stale bytes before the send, and WaitAnswer reads the reply within
 * Timeout. All request methods except the text-only signature retry after a SocketException while
 * CheckConnection reports a connection, and map other failures to null or an error status.
 */
using System;
using System.IO;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using System.Threading.Tasks;

namespace NanoTaxRemote
{
    public class RemoteDriver : IDisposable
    {
        /// <summary>
        /// Null until the first request; CreateSocket installs a new client whenever
        /// CheckConnection finds none connected, and every method shares it.
        /// </summary>
        private TcpClient socket = null;
        private string ip;

        /// <summary>
        /// In milliseconds, default 8000; bounds the reply wait in WaitAnswer and sets the receive
        /// timeout, while the connect wait stays fixed at 3000 ms.
        /// </summary>
        public int Timeout { get; set; }

        public RemoteDriver(string ipAddress)
        {
            this.ip = ipAddress;
            this.Timeout = 8000;
        }

        /// <summary>
        /// Request signature from background service using text
        /// </summary>
        /// <param name="signText">The text of the signaure</param>
        /// <returns>device's reply</returns>
        public async Task<string> RequestSignatureAsync(string signText)
        {
            // An empty text returns null without touching the connection.
            if (signText?.Length == 0)
            {
                return null;
            }

            // The connection result is not checked here; with no usable socket the send below
            // throws and, as this overload has no retry, the catch returns null.
            await this.CheckConnection();

            // Frame: command byte, text length as 4 bytes from BitConverter in machine byte order,
            // then the UTF-8 text; e.g. "AB" on a little-endian machine gives 1, 2, 0, 0, 0, 65,
            // 66.
            MemoryStream ms = new MemoryStream();
            ms.WriteByte(1);
            var signBytes = Encoding.UTF8.GetBytes(signText);
            ms.Write(BitConverter.GetBytes(signBytes.Length), 0, 4);
            ms.Write(signBytes, 0, signBytes.Length);

            try
            {
                this.ClearInputBuffer();
                this.socket.Client.Send(ms.ToArray());

                return await this.WaitAnswer();
            }
            catch (Exception)
            {
                return null;
            }
        }

        /// <summary>
        /// Request signature from background service using encoded booth text and EDATA fields 
        /// </summary>
        /// <param name="signText">The text of the signaure</param>
        /// <param name="eData">An EData object</param>
        /// <returns>device's reply</returns>
        public async Task<string> RequestSignatureAsync(string signText, EData eData)
        {
            if (signText?.Length == 0)
            {
                return null;
            }

            await this.CheckConnection();

            // Same layout as the text-only request with a different command byte, plus a second
            // length-prefixed block holding the 17 EData fields joined with '/'.
            MemoryStream ms = new MemoryStream();
            ms.WriteByte(22);
            var signBytes = Encoding.UTF8.GetBytes(signText);
            ms.Write(BitConverter.GetBytes(signBytes.Length), 0, 4);
            ms.Write(signBytes, 0, signBytes.Length);
            var fields = eData.To17FieldsArray();
            var fieldBytes = Encoding.UTF8.GetBytes(String.Join("/", fields));
            ms.Write(BitConverter.GetBytes(fieldBytes.Length), 0, 4);
            ms.Write(fieldBytes, 0, fieldBytes.Length);

            // The frame is built once and resent unchanged on each retry; the loop ends only on a
            // reply, a failed reconnect or a non-socket exception.
            while (true)
            {
                try
                {
                    this.ClearInputBuffer();
                    this.socket.Client.Send(ms.ToArray());

                    return await this.WaitAnswer();
                }
                catch (SocketException)
                {
                    // CheckConnection reconnects only if the socket reports disconnected; when it
                    // returns true the same frame is sent again, with no limit on attempts.
                    if (await this.CheckConnection() == false)
                    {
                        return null;
                    }
                    else
                    {
                        continue;
                    }
                }
                catch (Exception)
                {
                    return null;
                }
            }
        }

        /// <summary>
        /// Request signature from background service using encoded booth text and EDATA fields 
        /// </summary>
        /// <param name="signText">The text of the signaure</param>
        /// <param name="eData">An EData object</param>
        /// <returns>device's reply and QR-URL</returns>
        public async Task<SignatureReply> RequestSignatureWithQRAsync(string signText, EData eData)
        {
            if (signText?.Length == 0)
            {
                return null;
            }

            await this.CheckConnection();

            MemoryStream ms = new MemoryStream();
            ms.WriteByte(22);
            var signBytes = Encoding.UTF8.GetBytes(signText);
            ms.Write(BitConverter.GetBytes(signBytes.Length), 0, 4);
            ms.Write(signBytes, 0, signBytes.Length);
            var fields = eData.To17FieldsArray();
            var fieldBytes = Encoding.UTF8.GetBytes(String.Join("/", fields));
            ms.Write(BitConverter.GetBytes(fieldBytes.Length), 0, 4);
            ms.Write(fieldBytes, 0, fieldBytes.Length);

            while (true)
            {
                try
                {
                    this.ClearInputBuffer();
                    this.socket.Client.Send(ms.ToArray());

                    string ret = await this.WaitAnswer();

                    // A null reply or one of 40 characters or fewer yields an object with only
                    // Signature set, so a timeout gives a non-null result with a null Signature.
                    // Longer replies starting with ERR; are kept whole; others are split on ';'
                    // into signature and QR address.
                    if (ret?.Length > 40)
                    {
                        if (ret.StartsWith("ERR;"))
                        {
                            return new SignatureReply() { Signature = ret, QRCodeUrl = "" };
                        }

                        string[] ansArray = ret.Split(';');
                        return new SignatureReply() { Signature = ansArray[0], QRCodeUrl = ansArray[1] };
                    }

                    return new SignatureReply() { Signature = ret };
                }
                catch (SocketException)
                {
                    if (await this.CheckConnection() == false)
                    {
                        return null;
                    }
                    else
                    {
                        continue;
                    }
                }
                catch (Exception)
                {
                    return null;
                }
            }
        }

        /// <summary>
        /// Request a Z report to the device
        /// </summary>
        /// <returns></returns>
        public async Task<string> RequestZAsync()
        {
            await this.CheckConnection();

            while (true)
            {
                try
                {
                    this.ClearInputBuffer();
                    // Z and X requests are a bare command byte with no payload; the reply string
                    // is returned as received.
                    this.socket.Client.Send(new byte[] { 3 });

                    return await this.WaitAnswer();
                }
                catch (SocketException)
                {
                    if (await this.CheckConnection() == false)
                    {
                        return null;
                    }
                    else
                    {
                        continue;
                    }
                }
                catch (Exception)
                {
                    break;
                }
            }

            return null;
        }

        /// <summary>
        /// Request an X report
        /// </summary>
        /// <returns></returns>
        public async Task<string> RequestXAsync()
        {
            await this.CheckConnection();

            while (true)
            {
                try
                {
                    this.ClearInputBuffer();
                    this.socket.Client.Send(new byte[] { 4 });

                    return await this.WaitAnswer();
                }
                catch (SocketException)
                {
                    if (await this.CheckConnection() == false)
                    {
                        return null;
                    }
                    else
                    {
                        continue;
                    }
                }
                catch (Exception)
                {
                    break;
                }
            }

            return null;
        }

        public async Task<DeviceStatus> RequestStatusAsync()
        {
            await this.CheckConnection();

            while (true)
            {
                try
                {
                    this.ClearInputBuffer();
                    this.socket.Client.Send(new byte[] { 5 });

                    string ret = await this.WaitAnswer();

                    // Replies over 10 characters are split on '|' into id, last uploaded Z,
                    // current Z, daily signatures, capacity and clock ticks, so DeviceClock has
                    // Kind Unspecified. An unparsable field, too few fields or a null reply, which
                    // throws on Length, ends in the general catch with the NOCOMM error.
                    if (ret.Length > 10)
                    {
                        string[] ansArray = ret.Split('|');

                        return new DeviceStatus()
                        {
                            DeviceId = ansArray[0],
                            LastUploadedZ = int.Parse(ansArray[1]),
                            CurrentZ = int.Parse(ansArray[2]),
                            DailyNumberOfSignatures = int.Parse(ansArray[3]),
                            ZCapacity = int.Parse(ansArray[4]),
                            DeviceClock = new DateTime(long.Parse(ansArray[5]))
                        };
                    }

                    return new DeviceStatus() { Error = "ERR;NOCOMM" };
                }
                catch (SocketException)
                {
                    if (await this.CheckConnection() == false)
                    {
                        return new DeviceStatus() { Error = "ERR;NOCOMM" };
                    }
                    else
                    {
                        continue;
                    }
                }
                catch (Exception)
                {
                    return new DeviceStatus() { Error = "ERR;NOCOMM" };
                }
            }
        }

        public void Dispose()
        {
            // Disposes only the current client; works before any request because the field may
            // still be null.
            this.socket?.Dispose();
        }

        /// <summary>
        /// Does one Receive sized to the bytes already waiting, so a late reply to an earlier
        /// timed-out request is not read as this request's answer; any exception, including one
        /// from a null socket, is ignored.
        /// </summary>
        private void ClearInputBuffer()
        {
            try
            {
                if (this.socket.Available > 0)
                {
                    var buf = new byte[this.socket.Available];
                    this.socket.Client.Receive(buf);
                }
            }
            catch (Exception)
            {
            }
        }

        private async Task<bool> CheckConnection()
        {
            // TcpClient.Connected reflects the last completed operation, so a peer that dropped
            // silently can still look connected until a send fails.
            if (this.socket == null || this.socket.Connected == false)
            {
                if (await this.CreateSocket() == false)
                {
                    return false;
                }
            }

            // Returns Connected rather than CreateSocket's result, which is how a connect that
            // timed out inside CreateSocket is reported as false.
            return this.socket.Connected;
        }

        /// <summary>
        /// Returns the body as ASCII, or null on a timeout before the length arrives, a stream
        /// closed early, a negative length or any exception.
        /// </summary>
        private async Task<string> WaitAnswer()
        {
            try
            {
                NetworkStream stream = socket.GetStream();
                stream.ReadTimeout = this.Timeout;

                byte[] lenBuffer = new byte[4];

                // Take care of timeout-read
                CancellationTokenSource cancel = new CancellationTokenSource(this.Timeout);
                var taskRead = stream.ReadAsync(lenBuffer, 0, 4, cancel.Token);

                // cancel me if I haven't read - aka timeout
                if (await Task.WhenAny(taskRead, Task.Delay(this.Timeout)) != taskRead)
                {
                    cancel.Cancel();
                    return null;
                }

                // The prefix may arrive in pieces; a connection closed before all four bytes gives
                // no reply.
                int got = await taskRead;
                while (got > 0 && got < 4)
                {
                    int more = await stream.ReadAsync(lenBuffer, got, 4 - got, cancel.Token);
                    // A zero read means the peer closed; got is reset to 0 so the check below
                    // returns null.
                    got = more > 0 ? got + more : 0;
                }

                if (got == 0)
                {
                    return null;
                }

                // Decoded with BitConverter in machine byte order, as this class encodes its own
                // request lengths; e.g. bytes 12, 0, 0, 0 give 12 on little-endian.
                int size = BitConverter.ToInt32(lenBuffer, 0);
                if (size < 0)
                {
                    return null;
                }

                // grow the reply buffer only as data actually arrives
                var received = new MemoryStream();
                // Chunks are capped at 8192 bytes, so a 20000-byte reply asks for 8192, 8192 and
                // 3616 bytes when each read fills its request; a size of 0 skips the loop and
                // returns an empty string.
                var chunk = new byte[Math.Min(size, 8192)];
                while (received.Length < size)
                {
                    int count = (int)Math.Min(chunk.Length, size - received.Length);
                    // The body reads share the reply's timeout; a stream that stalls midway is
                    // cancelled and gives no reply.
                    int read = await stream.ReadAsync(chunk, 0, count, cancel.Token);
                    if (read <= 0)
                    {
                        return null;
                    }

                    received.Write(chunk, 0, read);
                }

                return Encoding.ASCII.GetString(received.ToArray());
            }
            catch (Exception)
            {
                return null;
            }
        }

        /// <summary>
        /// Connects to the fixed port and waits at most 3000 ms; the wait does not cancel
        /// ConnectAsync, and a client still unconnected then is closed.
        /// </summary>
        private async Task<bool> CreateSocket()
        {
            var tmpSock = new TcpClient();

            try
            {
                var taskConnect = tmpSock.ConnectAsync(this.ip, 9403);
                await Task.WhenAny(taskConnect, Task.Delay(3000));

                if (tmpSock.Connected == false)
                {
                    tmpSock.Close();
                }

                // On success the new client replaces and disposes the previous one and true is
                // returned; an exception before the swap yields false and leaves the old client in
                // place.
                tmpSock.ReceiveTimeout = this.Timeout;
                this.socket?.Dispose();
                this.socket = tmpSock;

                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }
    }
}
