/*
 * Holds fixed interchange values as static fields, plus an environment value read once from app
 * settings, which is null if the key is absent.
 */
using System.Configuration;

namespace ERAReader.DAL
{
    public class ClaimsSettings
    {
        /// <summary>
        /// Both ids carry trailing spaces to a width of 15 characters; keep that width when
        /// changing them.
        /// </summary>
        public static string ReceieverId = "133052274      ";        
        public static string ReceieverName = "EMDEON";
        public static string SubmitterId = "000000000      ";
        public static string SubmitterName = "IXTAVIO";
            
        public static string SeparatorChar = "*"; 
        public static string TerminatorChar = "~"; 
        public static string InternalSepChar = ":";
        public static string RequestEnvironment = ConfigurationManager.AppSettings["RequestEnvironment"];
        public static string ProtocolVersion = "005010X222A1";
    }
}
