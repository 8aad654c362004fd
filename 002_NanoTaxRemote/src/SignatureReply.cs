/*
 * Signing result; after an error reply, Signature holds the raw reply text.
 */
namespace NanoTaxRemote
{
    public class SignatureReply
    {
        public string Signature { get; set; }
        public string QRCodeUrl { get; set; }
        public ReplyCode ReplyCode { get; set; }
    }
}
