/*
 * Plain holder of five string settings and two nullable flags, where null leaves a flag unset
 * rather than false.
 */
namespace NanoTaxRemote
{
    public class DeviceConfiguration
    {
        public string DeviceIP { get; set; }
        public string FiscalFolder { get; set; }
        public string FiscalFolderBackup { get; set; }
        public string AESKey { get; set; }
        public string UploadUrl { get; set; }
        public bool? EnableTypeB { get; set; }
        public bool? Headless { get; set; }
    }
}
