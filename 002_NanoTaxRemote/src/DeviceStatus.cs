/*
 * Carries a parsed status reply from RemoteDriver.RequestStatusAsync: device id, report counters,
 * signature count, capacity and clock, or an Error string on failure.
 */
using System;

namespace NanoTaxRemote
{
    public class DeviceStatus
    {
        public string DeviceId { get; set; }
        public int LastUploadedZ { get; set; }
        public int CurrentZ { get; set; }
        public int DailyNumberOfSignatures { get; set; }
        public int ZCapacity { get; set; }
        public DateTime DeviceClock { get; set; }
        public string Error { get; set; }

        public ReplyCode ReplyCode { get; set; }
    }
}
