using System.Configuration;

namespace ERAReader.BO
{
    /// <summary>
    /// PaySpan SFTP login of a client and one ERA file downloaded through it.
    /// </summary>
    public class PaySpan
    {
        public decimal ClientID { get; set; }
        public string AXClientCode { get; set; }
        public string HostURL { get; set; }
        public string UserName { get; set; }
        public string password { get; set; }
        public string strCHouse { get; set; }
        /// <summary>
        /// Download folder, ending in a separator; appSettings PaySpanFileLocation.
        /// </summary>
        public string strPaySpanFileLocation { get; set; } = ConfigurationManager.AppSettings["PaySpanFileLocation"];
        public string strFileName { get; set; }
        public string strFileType { get; set; }
        public string strFilepath { get; set; }
        public decimal N_FileId { get; set; }
        public string ReadFile_Content { get; set; }
        public string IxtavioLoginId { get; set; }
    }
}
