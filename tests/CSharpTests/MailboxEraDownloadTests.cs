using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using ERAReader.BL.Common;
using Ionic.Zip;
using Xunit;
using static ERAReader.Tests.TestDb;

namespace ERAReader.Tests
{
    // What frmClaimRequest's client list, Read Response and ERA buttons do through BL/DAL.
    // The ERA files come from the SFTP stand-in (scripts/stubs.sh): RPA's era/ folder and the top folder
    // a PaySpan client's login sees.
    public class MailboxEraDownloadTests
    {
        static readonly Random Rnd = new Random();

        static string Unique() { return DateTime.Now.ToString("HHmmss") + Rnd.Next(1000, 10000); }

        static decimal NewClient(string axCode, string name)
        {
            Scalar("INSERT INTO tbl_In_Client (VC_Client_Name, VC_AX_Client_ID, B_Is_Deleted) VALUES (@p0, @p1, 0)", name.Encrypt(), axCode);
            return Convert.ToDecimal(Scalar("SELECT MAX(N_Client_ID) FROM tbl_In_Client WHERE VC_AX_Client_ID = @p0", axCode));
        }

        // Pending responses stored under that file name: "text|clearing house|read status" each.
        static List<string> Pending(string fileName) =>
            Rows("SELECT VC_Emdeon_Response, VC_CHouse, B_Read_Status FROM tbl_Emdeon_GetFiles WHERE VC_File_Name = @p0", fileName)
                .Select(r => (string)r[0] + "|" + (string)r[1] + "|" + (bool)r[2]).ToList();

        static void DownloadRpa()
        {
            var rpa = new BL.RPA { _IxtavioLoginId = "tester" };
            rpa.GetFileFromRPA();
            rpa.ReadRPADownloadedERAFile();
        }

        static void DownloadPaySpan()
        {
            var paySpan = new BL.PaySpan { _IxtavioLoginId = "tester" };
            paySpan.GetFileFromPayspan();
            paySpan.ReadPayspanDownloadedERAFile();
        }

        // A PaySpan client whose login reaches the SFTP stand-in; its login is removed afterwards.
        static void WithPaySpanClient(string u, Action run)
        {
            decimal client = NewClient("AXT" + u, "PaySpan " + u);
            Scalar("INSERT INTO tbl_PaySpan_Sftp_Login (N_ClientIDF, VC_HostURL, VC_UserName, VC_Password, VC_ClearingHouse) VALUES (@p0, @p1, @p2, @p3, 'PAYSPAN')",
                client, SftpHost + ":" + SftpPort, SftpUser, SftpPassword);
            try { run(); }
            finally { Scalar("DELETE FROM tbl_PaySpan_Sftp_Login WHERE N_ClientIDF = @p0", client); }
        }

        // Runs with a PaySpan client and these files in RPA's era/ folder (rpa) and in that client's top folder (paySpan).
        static void WithEraFiles(string u, Dictionary<string, string> rpa, Dictionary<string, string> paySpan, Action run)
        {
            WithPaySpanClient(u, () => WithRemoteFiles("era", rpa, () => WithRemoteFiles("", paySpan, run)));
        }

        // The client list holds every AXCLnnnn client (name decrypted, upper case), ordered by code, and
        // no client with another kind of code.
        [Fact]
        public void ClientListHoldsEveryAxclClientWithItsNameDecrypted()
        {
            string u = Unique();
            int n = Rnd.Next(1000, 9999);
            decimal a = NewClient("AXCL" + (n + 1), "Clinic B" + u), b = NewClient("AXCL" + n, "Clinic A" + u), other = NewClient("AXT" + u, "Clinic C" + u);
            try
            {
                var list = new BL.Client().GetClientList();
                var mine = list.Where(c => c.ClientID == a || c.ClientID == b).ToList();
                Assert.Equal(new[] { "AXCL" + n + "|CLINIC A" + u, "AXCL" + (n + 1) + "|CLINIC B" + u }, mine.Select(c => c.AX_Client_ID + "|" + c.ClientName));
                Assert.DoesNotContain(list, c => c.ClientID == other);
            }
            finally { Scalar("DELETE FROM tbl_In_Client WHERE N_Client_ID IN (@p0, @p1, @p2)", a, b, other); }
        }

        // Read Response: each file of a GetFile reply (a base64 zip) becomes an unread EMDEON response with its
        // name and text.
        [Fact]
        public void StoreReadResponsesStoresEachMailboxFileAsPendingResponse()
        {
            string u = Unique();
            var ms = new MemoryStream();
            using (var zip = new ZipFile())
            {
                zip.AddEntry("R" + u + ".999", "ISA*999*" + u + "~");
                zip.AddEntry("R" + u + ".RPT", "RPT-05 " + u);
                zip.Save(ms);
            }
            BL.ClaimUtil.StoreReadResponses(Convert.ToBase64String(ms.ToArray()));

            Assert.Equal(new[] { "ISA*999*" + u + "~|EMDEON|False" }, Pending("R" + u + ".999"));
            Assert.Equal(new[] { "RPT-05 " + u + "|EMDEON|False" }, Pending("R" + u + ".RPT"));
        }

        // ERA download: an RPA .ARA file and a client's PaySpan .edi file are downloaded, stored as unread
        // 835 responses (ERA_ + name) of their clearing house, and their downloads marked read.
        [Fact]
        public void EraDownloadStoresRpaAndPaySpanFilesAsPendingResponses()
        {
            string u = Unique();
            WithEraFiles(u, new Dictionary<string, string> { { "E" + u + ".ARA", "ISA*RPA*" + u + "~" } },
                new Dictionary<string, string> { { "P" + u + "_835.edi", "ISA*PAYSPAN*" + u + "~" } }, () =>
                {
                    DownloadRpa();
                    DownloadPaySpan();
                });

            Assert.Equal(new[] { "ISA*RPA*" + u + "~|RPA|False" }, Pending("ERA_E" + u + ".ARA"));
            Assert.Equal(new[] { "ISA*PAYSPAN*" + u + "~|PAYSPAN|False" }, Pending("ERA_P" + u + "_835.edi"));
            Assert.Equal(1, Convert.ToInt32(Scalar("SELECT COUNT(*) FROM tbl_RPA_Downloaded_ERA_Files WHERE VC_FileName = @p0 AND B_Is_Read = 1", "E" + u + ".ARA")));
            Assert.Equal(1, Convert.ToInt32(Scalar("SELECT COUNT(*) FROM tbl_PaySpan_Downloaded_ERA_Files WHERE VC_FileName = @p0 AND B_Is_Read = 1", "P" + u + "_835.edi")));
        }

        // RPA takes only names containing ".ARA" (case as written), PaySpan only names containing ".edi".
        [Fact]
        public void OnlyAraAndEdiNamesAreDownloaded()
        {
            string u = Unique();
            WithEraFiles(u, new Dictionary<string, string> { { "E" + u + ".ara", "x" }, { "E" + u + ".txt", "x" } },
                new Dictionary<string, string> { { "P" + u + ".EDI", "x" }, { "P" + u + ".edi", "ISA*" + u + "~" } }, () =>
                {
                    DownloadRpa();
                    DownloadPaySpan();
                });

            Assert.Equal(0, Convert.ToInt32(Scalar("SELECT COUNT(*) FROM tbl_RPA_Downloaded_ERA_Files WHERE VC_FileName LIKE @p0", "E" + u + "%")));
            Assert.Equal(new[] { "P" + u + ".edi" }, Convert.ToString(Scalar("SELECT GROUP_CONCAT(VC_FileName) FROM tbl_PaySpan_Downloaded_ERA_Files WHERE VC_FileName LIKE @p0", "P" + u + "%")).Split(','));
            Assert.Equal(new[] { "ISA*" + u + "~|PAYSPAN|False" }, Pending("P" + u + ".edi"));
        }

        // A second run finds the same files already downloaded and stores nothing new.
        [Fact]
        public void AlreadyDownloadedFilesAreSkipped()
        {
            string u = Unique();
            WithEraFiles(u, new Dictionary<string, string> { { "E" + u + ".ARA", "x" } },
                new Dictionary<string, string> { { "P" + u + ".edi", "y" } }, () =>
                {
                    DownloadRpa();
                    DownloadPaySpan();
                    DownloadRpa();
                    DownloadPaySpan();
                });

            Assert.Single(Pending("ERA_E" + u + ".ARA"));
            Assert.Single(Pending("P" + u + ".edi"));
            Assert.Equal(1, Convert.ToInt32(Scalar("SELECT COUNT(*) FROM tbl_RPA_Downloaded_ERA_Files WHERE VC_FileName = @p0", "E" + u + ".ARA")));
            Assert.Equal(1, Convert.ToInt32(Scalar("SELECT COUNT(*) FROM tbl_PaySpan_Downloaded_ERA_Files WHERE VC_FileName = @p0", "P" + u + ".edi")));
        }
    }
}
