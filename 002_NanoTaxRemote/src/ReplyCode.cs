/*
 * Outcome codes for remote requests, including mapped "ERR;" error replies.
 */
namespace NanoTaxRemote
{
    public enum ReplyCode
    {
        Success, PaperEnd, ZPass24, Disabled, ConnectionError, DeviceConnectionError, Timeout, WrongReceiptType, WrongEData, DeviceBusy, Unknown
    }
}
