// Stand-in for the fiscal signature device: its counters, its signatures and its status bytes.
// The counters are kept in device.state beside the program, so they outlast a restart of the host.
using System.Security.Cryptography;
using System.Text;

namespace NanoTaxHost
{
    public class Device
    {
        private readonly object sync = new object();
        private readonly string stateFile = Path.Combine(AppContext.BaseDirectory, "device.state");

        public string DeviceId { get; } = "NTL00000001";
        public int LastUploadedZ { get; private set; }
        public int CurrentZ { get; private set; }
        public int DailySignatures { get; private set; }
        public DateTime DayOpened { get; private set; }

        public int ZCapacity = 1500;
        public int DailyLimit = 5000;
        public string FiscalFolder = Path.Combine(AppContext.BaseDirectory, "fiscal");
        public string FiscalFolderBackup;
        public string UploadUrl = "http://localhost/nanotax/receipt";

        public Device()
        {
            if (File.Exists(stateFile))
            {
                var values = File.ReadAllText(stateFile).Split('|');
                CurrentZ = int.Parse(values[0]);
                LastUploadedZ = int.Parse(values[1]);
                DailySignatures = int.Parse(values[2]);
                DayOpened = new DateTime(long.Parse(values[3]));
            }
        }

        private void SaveState()
        {
            File.WriteAllText(stateFile, $"{CurrentZ}|{LastUploadedZ}|{DailySignatures}|{DayOpened.Ticks}");
        }

        /// <summary>
        /// Signs the text with its tax fields: "signature;qr-link", or an "ERR;" reply when the
        /// device can't sign now. The signed text is kept in the fiscal folder (and its backup).
        /// </summary>
        public string Sign(string text, string fields)
        {
            lock (sync)
            {
                if (string.IsNullOrEmpty(text))
                    return "ERR;UNKNOWN";
                if (CurrentZ >= ZCapacity)
                    return "ERR;DISABLED";
                if (DailySignatures > 0 && DateTime.Now - DayOpened > TimeSpan.FromHours(24))
                    return "ERR;Z24";
                if (DailySignatures >= DailyLimit)
                    return "ERR;ZDAILYLIMIT";

                if (DailySignatures == 0)
                    DayOpened = DateTime.Now;
                DailySignatures++;
                var hash = SHA1.HashData(Encoding.UTF8.GetBytes($"{DeviceId}|{CurrentZ + 1}|{DailySignatures}|{text}|{fields}"));
                var signature = Convert.ToHexString(hash);
                var name = $"{CurrentZ + 1:D4}_{DailySignatures:D5}_{signature}.txt";
                foreach (var folder in new[] { FiscalFolder, FiscalFolderBackup }.Where(f => !string.IsNullOrEmpty(f)))
                {
                    Directory.CreateDirectory(folder);
                    File.WriteAllText(Path.Combine(folder, name), text + Environment.NewLine + fields);
                }
                SaveState();
                return $"{signature};{UploadUrl}?z={CurrentZ + 1}&n={DailySignatures}&s={signature}";
            }
        }

        /// <summary>
        /// Closes the day: the day's signatures go into a new Z, which is uploaded.
        /// </summary>
        public string Z()
        {
            lock (sync)
            {
                if (CurrentZ >= ZCapacity)
                    return "ERR;DISABLED";
                CurrentZ++;
                LastUploadedZ = CurrentZ;
                DailySignatures = 0;
                SaveState();
                return "ok";
            }
        }

        public string X()
        {
            return CurrentZ >= ZCapacity ? "ERR;DISABLED" : "ok";
        }

        public string Status()
        {
            lock (sync)
            {
                return $"{DeviceId}|{LastUploadedZ}|{CurrentZ}|{DailySignatures}|{ZCapacity}|{DateTime.Now.Ticks}";
            }
        }

        /// <summary>
        /// Status byte 1: printer online (bit 3), fiscal unit online (bit 1), battery good (bit 0).
        /// </summary>
        public byte Status1()
        {
            return 0b0000_1011;
        }

        /// <summary>
        /// Status byte 2: day open (bit 7), Z memory nearly full (bit 4), daily signature limit
        /// reached (bit 3), Z memory full (bit 2).
        /// </summary>
        public byte Status2()
        {
            lock (sync)
            {
                int b = 0;
                if (DailySignatures > 0) b |= 1 << 7;
                if (ZCapacity - CurrentZ <= 10) b |= 1 << 4;
                if (DailySignatures >= DailyLimit) b |= 1 << 3;
                if (CurrentZ >= ZCapacity) b |= 1 << 2;
                return (byte)b;
            }
        }
    }
}
