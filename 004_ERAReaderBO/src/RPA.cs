using System.Configuration;

namespace ERAReader.BO
{
    /// <summary>
    /// RPA SFTP login and one ERA file downloaded through it.
    /// </summary>
    public class RPA
    {
        public int ClientID { get; set; }
        public string HostURL { get; set; }
        public string UserName { get; set; }
        public string password { get; set; }
        public string strCHouse { get; set; }
        /// <summary>
        /// Download folder; appSettings RPAFileLocation.
        /// </summary>
        public string strRPAFileLocation { get; set; } = ConfigurationManager.AppSettings["RPAFileLocation"];
        public string strFileName { get; set; }
        public string strFileType { get; set; }
        public string strFilepath { get; set; }
        public decimal N_FileId { get; set; }
        public string ReadFile_Content { get; set; }
        public string IxtavioLoginId { get; set; }
    }
}
