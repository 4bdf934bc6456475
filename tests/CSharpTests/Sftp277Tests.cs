using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using ERAReader.BL.Common;
using Xunit;
using static ERAReader.Tests.TestDb;

namespace ERAReader.Tests
{
    // What frmClaimRequest's TriZetto, RPA and "Read RPA 277" buttons do through BL.Claim. The
    // 277 files come from the SFTP stand-in (scripts/stubs.sh): folders 277 (TriZetto) and reports (RPA).
    public class Sftp277Tests
    {
        static readonly Random Rnd = new Random();
        static readonly string Local = Path.GetFullPath("run/tests/277") + "/";

        static string Unique() { return Rnd.Next(1000, 10000) + DateTime.Now.ToString("HHmmss"); }

        // The rows as text, their values joined by "|".
        static List<string> Rows(string text, params object[] values) =>
            TestDb.Rows(text, values).Select(r => string.Join("|", r.Select(v => v.ToString()))).ToList();

        // A client whose (encrypted) NPI the 277 files name; the page decrypts its name.
        static string NewClient(string npi)
        {
            Scalar("INSERT INTO tbl_In_Client (VC_Client_Name, VC_AX_Client_ID, VC_NPI, B_Is_Deleted) VALUES (@p0, @p1, @p2, 0)",
                "277 Clinic".Encrypt(), "AX277" + npi, global::ERAReader.DAL.Cryptography.Encrypt(npi));
            return Rows("SELECT MAX(N_Client_ID) FROM tbl_In_Client WHERE VC_AX_Client_ID = @p0", "AX277" + npi)[0];
        }

        // A 277CA: one ST..SE per transaction, each the billing provider's NPI and then the given segments.
        static string X277(string npi, params string[][] txs)
        {
            var s = new StringBuilder("ISA*00*          *00*          *ZZ*CH             *ZZ*SUBMITTER      *240501*1200*^*00501*000000001*0*P*:~\n");
            foreach (var tx in txs)
                s.Append("ST*277*0001*005010X214~\nHL*1**20*1~\nNM1*PR*2*PAYER*****46*P1~\nHL*2*1*21*1~\nNM1*41*2*SUBMITTER*****46*S1~\n")
                 .Append("HL*3*2*19*1~\nNM1*85*2*CLINIC*****XX*" + npi + "~\n").Append(string.Join("", tx.Select(seg => seg + "~\n")))
                 .Append("SE*10*0001~\n");
            return s.Append("IEA*1*000000001~\n").ToString();
        }

        // A patient's claim: its trace (TRN*2) and the segments that follow.
        static string[] Claim(string trace, params string[] after)
        {
            return new[] { "HL*4*3*PT", "NM1*QC*1*DOE*JOHN****MI*W1", "TRN*2*" + trace }.Concat(after).ToArray();
        }

        static string Rejected(string category, string action, string reason)
        {
            return "STC*" + category + ":562:85*20240501*" + action + "*150********" + reason;
        }

        static List<string> Downloads(string file)
        {
            return Rows("SELECT VC_ClearingHouse, VC_Downloaded_Path, B_Is_Read, VC_ReadStatus FROM tbl_CH_277_Downloaded_Files WHERE VC_T277FileName = @p0", file);
        }

        static List<string> States(string file)
        {
            return Rows("SELECT N_ClaimNumber, VC_ClaimStatus, VC_RejectionReason, ClientID, RPA_ICNNumber, CH_TracerID FROM tbl_CH_ClaimStates WHERE VC_FileName = @p0 ORDER BY N_ID", file);
        }

        // TriZetto: a new 277 in the TriZetto folder is downloaded and read once (its claims' states stored,
        // rejections with their reason); a file recorded as downloaded before is not fetched again.
        [Fact]
        public void TriZettoDownloadsEachNewFileOnceAndStoresItsClaimStates()
        {
            string n = Unique(), client = NewClient(n), file = "TRZ" + n + ".277", old = "TRZ" + n + "_old.277";
            Scalar("INSERT INTO tbl_CH_277_Downloaded_Files (VC_ClearingHouse, VC_T277FileName, B_Is_Read) VALUES ('TRIZETTO', @p0, 1)", old);
            var content = X277(n, Claim("ZCLAIM-" + n + "1", "STC*A2:20:PR*20240501*WQ*100"),
                Claim("ZCLAIM-" + n + "2", Rejected("A7", "U", "SUBSCRIBER ID INVALID")));
            var claim = new BL.Claim { TrizettoError = "", filelocation = Local + "TRIZETTO/" };

            WithRemoteFiles("277", new Dictionary<string, string> { { file, content }, { old, content } }, () =>
            {
                claim.SchedularCallback_Elapsed();
                claim.SchedularCallback_Elapsed();
            });

            var download = Assert.Single(Downloads(file)).Split('|');
            Assert.Equal(new[] { "TRIZETTO", "True" }, new[] { download[0], download[2] });
            Assert.Equal(content, File.ReadAllText(download[1] + file));
            Assert.Empty(Directory.GetFiles(Local + "TRIZETTO/", old, SearchOption.AllDirectories));
            Assert.Equal(new[] { n + "1|ACCEPTED||" + client + "||", n + "2|REJECTED|SUBSCRIBER ID INVALID|" + client + "||" }, States(file));
        }

        // RPA: of the RPA reports folder, the _277.INS and .REC files are downloaded and read once and
        // marked read; every file listed is recorded with its times.
        [Fact]
        public void RpaDownloadsThe277ReportsOnceAndMarksThemRead()
        {
            string n = Unique(), client = NewClient(n), ins = "R" + n + "_277.INS", rec = "R" + n + ".REC", other = "R" + n + ".RPT";
            var files = new Dictionary<string, string>
            {
                { ins, X277(n, Claim("ZCLAIM-" + n + "1", "STC*A2:20:PR*20240501*WQ*100", "REF*1K*ICN" + n, "REF*D9*TRC" + n + "1"),
                    Claim("ZCLAIM-" + n + "2", Rejected("A7", "U", "NPI NOT ON FILE"), "REF*D9*TRC" + n + "2")) },
                { rec, X277(n, Claim("ZCLAIM-" + n + "3", "STC*A1:20:PR*20240501*WQ*100")) },
                { other, "SUMMARY" },
            };
            var claim = new BL.Claim { TrizettoError = "", RPAFilelocation = Local + "RPA/" };

            WithRemoteFiles("reports", files, () =>
            {
                claim.RPA_DownLoadAndRead_277();
                claim.RPA_DownLoadAndRead_277();
            });

            foreach (var f in new[] { ins, rec })
            {
                var download = Assert.Single(Downloads(f)).Split('|');
                Assert.Equal(new[] { "RPA", "True", "0" }, new[] { download[0], download[2], download[3] });
                Assert.Equal(files[f], File.ReadAllText(download[1] + f));
            }
            Assert.Empty(Downloads(other));
            Assert.Single(Rows("SELECT VC_FileName FROM tbl_RPA_Listed_Files WHERE VC_FileName = @p0 AND SDT_ModifiedOnFile IS NOT NULL", other));
            Assert.Equal(new[] { n + "1|ACCEPTED||" + client + "|ICN" + n + "|TRC" + n + "1", n + "2|REJECTED| : NPI NOT ON FILE|" + client + "||TRC" + n + "2" }, States(ins));
            Assert.Equal(new[] { n + "3|ACCEPTED||" + client + "||" }, States(rec));
        }

        // TriZetto's rules: the STC right after a claim's trace decides: A0/A2 accepted, A7 rejected
        // with STC12 as reason, any other category no state; a trace of ten characters or fewer is no claim.
        [Fact]
        public void TriZettoReadingKeepsA0A2AcceptedAndA7Rejected()
        {
            string n = Unique(), client = NewClient(n), file = "TRZ" + n + "_rules.277";
            Directory.CreateDirectory(Local);
            File.WriteAllText(Local + file, X277(n, Claim("Z-" + n + "1", "STC*A0:20*20240501*WQ*100")
                .Concat(Claim("Z-" + n + "2", Rejected("A7", "U", "PATIENT NOT FOUND")))
                .Concat(Claim("Z-" + n + "3", Rejected("A3", "U", "RETURNED")))
                .Concat(Claim("Z-1234567", "STC*A2:20*20240501*WQ*100")).ToArray()));
            Scalar("EXEC prc_I_Trizetto277downloadedFileInfo @p0, @p1", file, Local);

            new BL.Claim { TrizettoError = "" }.Read277DownloadedFile("Trizetto");

            Assert.Equal(new[] { n + "1|ACCEPTED||" + client + "||", n + "2|REJECTED|PATIENT NOT FOUND|" + client + "||" }, States(file));
        }

        // RPA's rules ("Read RPA 277"): per transaction STC03 decides, the last one winning: WQ accepted
        // (clearing the reasons), U rejected (reasons gathered as " : text"), any other action no status.
        [Fact]
        public void RpaReadingDecidesByTheLastActionCode()
        {
            string n = Unique(), client = NewClient(n), file = "R" + n + "_rules_277.INS";
            Directory.CreateDirectory(Local);
            File.WriteAllText(Local + file, X277(n,
                Claim("ZCLAIM-" + n + "1", Rejected("A7", "U", "FIRST"), Rejected("A6", "U", "SECOND")),
                Claim("ZCLAIM-" + n + "2", Rejected("A7", "U", "FIRST"), "STC*A2:20*20240502*WQ*150"),
                Claim("ZCLAIM-" + n + "3", "STC*A1:20*20240502*WP*150")));
            Scalar("EXEC prc_I_RPA277downloadedFileInfo @p0, @p1, ''", file, Local);

            new BL.Claim { TrizettoError = "" }.Read277DownloadedFile("RPA");

            Assert.Equal(new[] { n + "1|REJECTED| : FIRST : SECOND|" + client + "||", n + "2|ACCEPTED||" + client + "||",
                n + "3|||" + client + "||" }, States(file));
            Assert.Equal("RPA|" + Local + "|True|0", Assert.Single(Downloads(file)));
        }

        // An RPA file that cannot be read keeps its error as read status and stays unread.
        [Fact]
        public void RpaFileThatCannotBeReadStaysUnread()
        {
            string file = "R" + Unique() + "_missing_277.INS";
            Scalar("EXEC prc_I_RPA277downloadedFileInfo @p0, @p1, ''", file, Local + "none/");
            try
            {
                var claim = new BL.Claim { TrizettoError = "" };
                claim.Read277DownloadedFile("RPA");

                var download = Assert.Single(Downloads(file)).Split('|');
                Assert.Equal("False", download[2]);
                Assert.Contains(file, download[3]);
                Assert.Contains(file, claim.TrizettoError);
            }
            finally { Scalar("DELETE FROM tbl_CH_277_Downloaded_Files WHERE VC_T277FileName = @p0", file); }
        }
    }
}
