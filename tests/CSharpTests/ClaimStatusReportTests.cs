using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.BO;
using ERAReader.BO.Common;
using Xunit;
using static ERAReader.Tests.TestDb;

namespace ERAReader.Tests
{
    // The clearinghouse reports stored for submitted 837 claims, read by BL.Claim
    // (frmClaimRequest btnUpdateClaims, btnEMDEON) and by the BL/DAL calls of btnGetClaimStatus,
    // and the statuses, rejection messages and claim states they leave.
    public class ClaimStatusReportTests : IDisposable
    {
        static readonly Random Rnd = new Random();
        static long Unique() { lock (Rnd) return Rnd.Next(100000, 999999) * 1000000L + Rnd.Next(0, 999999); }

        readonly List<decimal> batches = new List<decimal>(), segs = new List<decimal>(), files = new List<decimal>();

        // What a test leaves pending is marked read (batches: closed), so that the page's buttons do not pick it up.
        public void Dispose()
        {
            foreach (var id in segs) Scalar("UPDATE tbl_Emdeon_Segregated_Responses SET B_Read_Status = 1 WHERE N_Seg_Id = @p0", id);
            foreach (var id in files) Scalar("UPDATE tbl_Emdeon_GetFiles SET B_Read_Status = 1 WHERE N_Response_Id = @p0", id);
            foreach (var id in batches) Scalar("UPDATE tbl_Emdeon_837_Claims SET B_Status = 1 WHERE N_837Cl_Id = @p0", id);
        }

        // A submitted 837 batch of n claims (tbl_Claims rows of status Submitted, their 837 claims in
        // ST order 1001, ...); det holds the 837 claim ids.
        decimal Batch(int n, out string tracking, out decimal client, out decimal[] det)
        {
            long u = Unique();
            tracking = u.ToString();
            client = u % 100000000 + 100000000;
            var head = new ClaimInfo { VC_837 = "ISA*", SubmittedBy = "h13test", ISA_Ctrl_Num = u % 1000000000, GS_Ctrl_Num = 1, Emdeon_Tracking_Num = tracking, ClientId = client };
            det = Enumerable.Range(0, n).Select(i => (decimal)(u + i)).ToArray();
            foreach (var d in det) Scalar("INSERT INTO tbl_Claims (Claim_Number, ClientID, N_Status_ID) VALUES (@p0, @p1, 2)", d, client);
            var rows = det.Select((d, i) => new ClaimInfo { ClaimDetailsId = d, ST_Ctrl_Num = 1001 + i, Claim_Ixtavio_Id = d.ToString(), Total_Amount = 10, DateOfService = DateTime.Today }).ToList();
            decimal id = 0;
            BL.Claim837Request.Save837RequestDetails(head, rows, new List<ErrorLog>(), ref id);
            batches.Add(id);
            return id;
        }

        // A report as the segregation stores it (unread); returns its id.
        decimal Seg(decimal batch, decimal claim, string type, string name, string text)
        {
            Scalar("INSERT INTO tbl_Emdeon_Segregated_Responses (N_837Cl_Idf, N_Response_Idf, VC_Response, VC_Response_Type, VC_Type_Name, N_837Det_Idf, B_Read_Status) VALUES (@p0, 0, @p1, @p2, @p3, @p4, 0)",
                batch, text, type, name, claim);
            segs.Add(Convert.ToDecimal(Scalar("SELECT MAX(N_Seg_Id) FROM tbl_Emdeon_Segregated_Responses WHERE N_837Det_Idf = @p0 AND VC_Response_Type = @p1", claim, type)));
            return segs[segs.Count - 1];
        }

        // A mailbox file as btnReadResponse stores it (unread).
        void File(string text)
        {
            string name = "H13" + Unique();
            new DAL.Claim().SaveGetFileResponseDetails(new List<ClaimInfo> { new ClaimInfo { Emdeon_Response = text, File_Name = name, ReceivedBy = "h13test", CHouse = "EMDEON" } });
            files.Add(Convert.ToDecimal(Scalar("SELECT MAX(N_Response_Id) FROM tbl_Emdeon_GetFiles WHERE VC_File_Name = @p0", name)));
        }

        static object Det(decimal claim, string column) => Scalar("SELECT " + column + " FROM tbl_Emdeon_837_Claims_details WHERE N_837Det_Id = @p0", claim);
        static int Status(decimal claim) => Convert.ToInt32(Det(claim, "N_Status"));
        static int ClaimState(decimal claim, decimal client) => Convert.ToInt32(Scalar("SELECT N_Status_ID FROM tbl_Claims WHERE Claim_Number = @p0 AND ClientID = @p1", claim, client));
        static string Errors(decimal claim) => string.Join("|", Convert.ToString(Scalar("SELECT GROUP_CONCAT(CONCAT(VC_ReportType, ':', VC_LoggedBy, ':', VC_Error) ORDER BY N_Id SEPARATOR '|') FROM tbl_Emdeon_ClaimDetail_ErrorLog WHERE N_ClaimDet_Idf = @p0", claim)));
        static bool Read(decimal seg) => Convert.ToBoolean(Scalar("SELECT B_Read_Status FROM tbl_Emdeon_Segregated_Responses WHERE N_Seg_Id = @p0", seg));

        // The 277CA of the clearinghouse (RPT-52) or of a payer (RPT-53; source NM1*PR) for one claim.
        static string X277(string source, string tracking, decimal claim, string stc, string trace) =>
            "ST*277*0001*005010X214~BHT*0085*08*1*20261215*1200*TH~HL*1**20*1~NM1*" + source + "*2*SOURCE*****46*133052274~TRN*1*EP" + tracking + "01~"
            + "HL*2*1*21*1~NM1*41*2*SUBMITTER*****46*1~TRN*2*B1~HL*3*2*19*1~NM1*85*2*PROVIDER*****XX*9" + Unique() + "~TRN*1*0~QTY*QA*1~AMT*YU*10~"
            + "HL*4*3*PT~NM1*QC*1*DOE*JOHN~TRN*2*CH1Z-" + claim + "~STC*" + stc + "*10~REF*1K*" + trace + "~DTP*472*D8*20261201~SE*20*0001";

        static string Mrf(string report, string tracking, decimal claim, string body) =>
            "MH|1|2|3|4|5|MRF|7|" + report + "~CI|1|2|3|EP" + tracking + "01|5|6|CHZ-" + claim + "|8|9|10|11|12|13|PAYERID~" + body + "~MT|1";

        // Update Claims: an RPT-52 277CA accepts one claim and rejects another; btnUpdateClaims' first reader
        // records both (clearinghouse status, trace, rejection date), moves tbl_Claims and marks the reports read.
        [Fact]
        public void UpdateClaimsRecordsRpt52AcceptanceAndRejection()
        {
            decimal batch = Batch(4, out string tracking, out decimal client, out decimal[] det);
            decimal s0 = Seg(batch, det[0], "RPT-52", "277CA", X277("AY", tracking, det[0], "A1:20:PR*20261215*WQ", "T" + det[0]));
            decimal s1 = Seg(batch, det[1], "RPT-52", "277CA", X277("AY", tracking, det[1], "A7:21:PR*20261210*U", "T" + det[1]));
            // One report of two claims, the first without its REF*1K: each claim keeps its own status and trace.
            string first = X277("AY", tracking, det[2], "A1:20:PR*20261215*WQ", "");
            Seg(batch, det[2], "RPT-52", "277CA", first.Substring(0, first.IndexOf("~REF*1K"))
                + "~HL*5*3*PT~NM1*QC*1*ROE*RICHARD~TRN*2*CH1Z-" + det[3] + "~STC*A7:21:PR*20261210*U*10~REF*1K*T" + det[3] + "~SE*24*0001");

            var bl = new BL.Claim { EmdeonError = "" };
            bl.Read_RPT52_X12();

            Assert.Equal((int)ConstantsEnums.ClaimStatus.CHCleared, Status(det[0]));
            Assert.Equal("WQ", Det(det[0], "VC_277CA_RPT52_Claim_Status"));
            Assert.Equal("T" + det[0], Det(det[0], "VC_Emdeon_Trace_No"));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.CHCleared, ClaimState(det[0], client));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Rejected, Status(det[1]));
            Assert.Equal("U", Det(det[1], "VC_277CA_RPT52_Claim_Status"));
            Assert.Equal(new DateTime(2026, 12, 10), Convert.ToDateTime(Det(det[1], "SDT_TransactionRejectionDate")));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Rejected, ClaimState(det[1], client));
            Assert.True(Read(s0) && Read(s1));
            Assert.Equal("WQ", Det(det[2], "VC_277CA_RPT52_Claim_Status"));
            Assert.Equal("", Convert.ToString(Det(det[2], "VC_Emdeon_Trace_No")));
            Assert.Equal("U", Det(det[3], "VC_277CA_RPT52_Claim_Status"));
            Assert.Equal("T" + det[3], Det(det[3], "VC_Emdeon_Trace_No"));
        }

        // RPT-53 (payer): WQ accepts (Accepted, payer trace), U rejects.
        [Fact]
        public void Rpt53AcceptsOnWqAndRejectsOnU()
        {
            decimal batch = Batch(2, out string tracking, out decimal client, out decimal[] det);
            Seg(batch, det[0], "RPT-53", "277CA", X277("PR", tracking, det[0], "A2:20:PR*20261215*WQ", "P" + det[0]));
            Seg(batch, det[1], "RPT-53", "277CA", X277("PR", tracking, det[1], "A3:21:PR*20261211*U", "P" + det[1]));

            new BL.Claim { EmdeonError = "" }.Read_RPT53_X12();

            Assert.Equal((int)ConstantsEnums.ClaimStatus.Accepted, Status(det[0]));
            Assert.Equal(true, Det(det[0], "B_277CA_RPT53_Claim_Status"));
            Assert.Equal("P" + det[0], Det(det[0], "VC_Payer_Trace_No"));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Accepted, ClaimState(det[0], client));
            Assert.Equal("U", Det(det[1], "VC_277CA_RPT53_Claim_Status"));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Rejected, ClaimState(det[1], client));
        }

        // RPT-05 (MRF): each CE rejects its claim with its message; RPT-11: a CI followed by PS
        // rejects, a CI without PS records nothing; a claim already Completed keeps its state.
        [Fact]
        public void MrfReportsRejectWithTheirMessages()
        {
            decimal batch = Batch(3, out string tracking, out decimal client, out decimal[] det);
            Scalar("UPDATE tbl_Claims SET N_Status_ID = 3 WHERE Claim_Number = @p0", det[2]);
            Seg(batch, det[0], "RPT-05", "MRF", Mrf("05", tracking, det[0], "CE|1|20261212|3|4|ET" + det[0] + "|6|7|8|9|Subscriber ID invalid"));
            Seg(batch, det[1], "RPT-11", "MRF", Mrf("11", tracking, det[1], "PS|1|2|3|4|5|6|7|8|9|10|PAYER|12|13|Patient not found"));
            decimal quiet = Seg(batch, det[2], "RPT-11", "MRF", Mrf("11", tracking, det[2], "MT|1"));
            decimal done = Seg(batch, det[2], "RPT-05", "MRF", Mrf("05", tracking, det[2], "CE|1|20261212|3|4|5|6|7|8|9|Late"));

            var bl = new BL.Claim { EmdeonError = "" };
            bl.Read_RPT05_MRF();
            bl.Read_RPT11_MRF();

            Assert.Equal("RPT-05:EMDEON:Subscriber ID invalid", Errors(det[0]));
            Assert.Equal("ET" + det[0], Det(det[0], "VC_Emdeon_Trace_No"));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Rejected, ClaimState(det[0], client));
            Assert.Equal("RPT-11:EMDEON:Patient not found", Errors(det[1]));
            Assert.Equal("U", Det(det[1], "VC_277CA_RPT53_Claim_Status"));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Rejected, ClaimState(det[1], client));
            Assert.False(Read(quiet));
            Assert.True(Read(done));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Completed, ClaimState(det[2], client));
        }

        // A 277CA whose tracking number matches no batch is left unread and changes nothing.
        [Fact]
        public void ReportOfUnknownBatchChangesNothing()
        {
            decimal batch = Batch(1, out string tracking, out decimal client, out decimal[] det);
            decimal s = Seg(batch, det[0], "RPT-52", "277CA", X277("AY", "X" + tracking, det[0], "A1:20:PR*20261215*WQ", "T"));

            new BL.Claim { EmdeonError = "" }.Read_RPT52_X12();

            Assert.Equal((int)ConstantsEnums.ClaimStatus.Submitted, Status(det[0]));
            Assert.False(Read(s));
        }

        // The old readers take the stored mailbox files: an RPT-53 A2 claim is accepted by the
        // payer, the other category is skipped; RPT-11 and RPT-05 rejections go to the error log
        // once, with who logged them.
        [Fact]
        public void OldReadersRecordAcceptancesAndRejections()
        {
            Batch(4, out string tracking, out decimal client, out decimal[] det);
            File("ISA*00*~GS*HN~" + X277("PR", tracking, det[0], "A2:20:PR*20261215*WQ", "P").Replace("~SE*", "~HL*5*3*PT~NM1*QC*1*ROE*JANE~TRN*2*CH1Z-" + det[1] + "~STC*A3:21*20261215*U*10~SE*") + "~GE*1~IEA*1");
            File(Mrf("11", tracking, det[2], "PS|1|2|3|4|5|6|7|8|9|10|11|12|13|Not covered").Replace("PAYERID", "PAYERX"));
            File(Mrf("05", tracking, det[3], "CE|1|20261212|3|4|5|6|7|8|9|NPI invalid"));
            File(Mrf("04", tracking, det[0], "CE|1|20261212|3|4|5|6|7|8|9|Not a rejection"));

            var bl = new BL.Claim();
            bl.Read_RPT53_EMDEONFiles();
            bl.Read_RPT11_EMDEONFiles();
            bl.Read_RPT11_EMDEONFiles();
            bl.Read_RPT05_EMDEONFiles();

            Assert.Equal((int)ConstantsEnums.ClaimStatus.Accepted, Status(det[0]));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Accepted, ClaimState(det[0], client));
            Assert.Equal("", Errors(det[0]));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Submitted, ClaimState(det[1], client));
            Assert.Equal("RPT-11:PAYERX:Not covered", Errors(det[2]));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Rejected, ClaimState(det[2], client));
            Assert.Equal("RPT-05:PAYERID:NPI invalid", Errors(det[3]));
            Assert.Equal("U", Det(det[3], "VC_277CA_RPT52_Claim_Status"));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Rejected, ClaimState(det[3], client));
        }

        // Claim status: the page finds a claim's unread 999 and RPT-52 through BL.Claim837Request, stores
        // each step's Emdeon_ClaimStatus on the 837 claim and moves tbl_Claims: the steps are
        // stored as ClaimStatus numbers (999 accepted = Accepted999, RPT-52 = CHCleared).
        [Fact]
        public void ClaimStatusStepsAreStoredAsClaimStatusNumbers()
        {
            decimal batch = Batch(1, out string tracking, out decimal client, out decimal[] det);
            Seg(batch, 0, "999", "999 Implementation Acknowledgment", "ST*999*0001~AK2*837*1001~IK5*A~SE*4*0001");
            Seg(batch, det[0], "RPT-52", "277CA", X277("AY", tracking, det[0], "A1:20:PR*20261215*WQ", "T"));
            var req = new BL.Claim837Request();
            var claim = req.Get837ClaimsDetail(batch).Single();

            Assert.Contains("IK5*A", req.GetEDI999Acknowledgement(batch).Response_Text);
            Assert.Contains("*WQ*", req.GetEDIRPT52277CAResponse(batch, claim.N_837_Claim_Id).Response_Text);

            var st = req.GetClaimStatusDetail(claim.N_837_Claim_Id);
            st.EmdeonClaimStatus = (int)ConstantsEnums.Emdeon_ClaimStatus.Accepted_999;
            req.UpdateClaimStatus(st);
            Assert.Equal((int)ConstantsEnums.ClaimStatus.Accepted999, Status(det[0]));

            st.EmdeonClaimStatus = (int)ConstantsEnums.Emdeon_ClaimStatus.RPT52_Accepted;
            req.UpdateClaimStatus(st);
            req.UpdateStatus(st.Claim_Ixtavio_Id, ConstantsEnums.ClaimStatus.Acknowldegment_Accepted, claim.ClientId);
            Assert.Equal((int)ConstantsEnums.ClaimStatus.CHCleared, Status(det[0]));
            Assert.Equal((int)ConstantsEnums.ClaimStatus.CHCleared, ClaimState(det[0], client));
        }

        // The claim status error log: each error is stored for the claim with its report type and who logged it.
        [Fact]
        public void ClaimErrorLogStoresEachError()
        {
            decimal batch = Batch(1, out _, out _, out decimal[] det);
            new BL.Claim837Request().EnterClaimErrorLog(new List<ErrorLog> {
                new ErrorLog { Error = "Error in 2010BA", LoggedBy = "EMDEON", ReportType = "999" },
                new ErrorLog { Error = "Not covered", LoggedBy = "PAYER", ReportType = "RPT-11" } }, det[0]);
            Assert.Equal("999:EMDEON:Error in 2010BA|RPT-11:PAYER:Not covered", Errors(det[0]));
        }
    }
}
