using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.BO;
using Xunit;
using static ERAReader.Tests.TestDb;

namespace ERAReader.Tests
{
    // What frmClaimRequest's segregate buttons do through BL.Claim837Request (DAL Claim):
    // pending responses in, segregated records tied to the 837 batch and claim out, responses read.
    public class SegregationTests : IDisposable
    {
        static readonly Random Rnd = new Random();
        static long Unique() { lock (Rnd) return Rnd.Next(100000, 999999) * 1000000L + Rnd.Next(0, 999999); }
        static readonly BL.Claim837Request Req = new BL.Claim837Request();

        // A submitted 837 batch (tracking number, ISA control number, client) with claims 1001, 1002, ...
        // in ST order; returns the batch id, det holds the claim (detail) ids.
        decimal Batch(out string tracking, out decimal isa, out decimal[] det, decimal client = 0)
        {
            long u = Unique();
            tracking = u.ToString();
            isa = u % 1000000000;
            var head = new ClaimInfo { VC_837 = "ISA*", SubmittedBy = "segtest", ISA_Ctrl_Num = isa, GS_Ctrl_Num = isa, Emdeon_Tracking_Num = tracking, ClientId = client };
            long first; lock (Rnd) first = 1000000000L + Rnd.Next(0, 450000000) * 2L; // claim numbers within Int32, as the page reads them
            det = Enumerable.Range(0, 2).Select(i => (decimal)(first + i)).ToArray();
            var rows = det.Select((d, i) => new ClaimInfo { ClaimDetailsId = d, ST_Ctrl_Num = 1001 + i, Claim_Ixtavio_Id = "C" + d, Total_Amount = 10, DateOfService = DateTime.Today }).ToList();
            decimal id = 0;
            BL.Claim837Request.Save837RequestDetails(head, rows, new List<ErrorLog>(), ref id);
            batches.Add(id);
            return id;
        }

        readonly List<decimal> created = new List<decimal>(), batches = new List<decimal>();

        // A pending response stored as the mailbox readers store it; returns its id.
        decimal Pending(string text, string fileName = null)
        {
            fileName = fileName ?? "SEG" + Unique();
            new DAL.Claim().SaveGetFileResponseDetails(new List<ClaimInfo> { new ClaimInfo { Emdeon_Response = text, File_Name = fileName, ReceivedBy = "segtest", CHouse = "EMDEON" } });
            created.Add(Convert.ToDecimal(Scalar("SELECT MAX(N_Response_Id) FROM tbl_Emdeon_GetFiles WHERE VC_File_Name = @p0", fileName)));
            return created[created.Count - 1];
        }

        // What a test leaves pending is marked read (batches: closed), so that the page's buttons do not pick it up.
        public void Dispose()
        {
            foreach (var id in created) Scalar("UPDATE tbl_Emdeon_GetFiles SET B_Read_Status = 1 WHERE N_Response_Id = @p0", id);
            foreach (var id in batches) Scalar("UPDATE tbl_Emdeon_837_Claims SET B_Status = 1 WHERE N_837Cl_Id = @p0", id);
        }

        static ClaimInfo Lookup(string type, string tracking = null, decimal st = 0, decimal claim = 0, decimal isa = 0, decimal client = 0)
        {
            var ci = new ClaimInfo { Response_File_Type = type, Emdeon_Tracking_Num = tracking, ST_Ctrl_Num = st, N_837_Claim_Id = claim, ISA_Ctrl_Num = isa, ClientId = client };
            BL.Claim837Request.Get837ClaimInfo(ci);
            return ci;
        }

        static ClaimInfo Seg(decimal batch, decimal response, decimal claim, string text, string type, string name)
        {
            return new ClaimInfo { N_837RequestId = batch, N_GetFile_Response_Id = response, N_837_Claim_Id = claim, Segregated_Response = text, Segregated_Response_Type = type, Segregated_Response_Type_Name = name };
        }

        static List<object[]> Segregated(decimal response) =>
            Rows("SELECT N_837Cl_Idf, N_837Det_Idf, VC_Response_Type, VC_Response FROM tbl_Emdeon_Segregated_Responses WHERE N_Response_Idf = @p0 ORDER BY N_Seg_Id", response)
                .Select(r => new object[] { Convert.ToDecimal(r[0]), Convert.ToDecimal(r[1]), r[2], r[3] }).ToList();

        static bool IsRead(decimal response) => Convert.ToBoolean(Scalar("SELECT B_Read_Status FROM tbl_Emdeon_GetFiles WHERE N_Response_Id = @p0", response));

        static string Mrf(string tracking, decimal claim) =>
            "MH|1|2|3|4|5|CLAIM STATUS|7|05~FI|1|2|3|4|5|1|7|8|EP" + tracking + "01~CI|1|2|3|EP" + tracking + "01|5|6|CHZ-" + claim + "~MT|1";

        const string Era = "ISA*00*          *00*          *ZZ*PAYER*ZZ*SUBMITTER*261215*1200*^*00501*000000001*0*T*:~GS*HP*P*S*20261215*1200*1*X*005010X221A1~"
            + "ST*835*0001~BPR*I*10*C~SE*3*0001~ST*835*0002~BPR*I*20*C~SE*3*0002~GE*2*1~IEA*1*000000001~";

        // Segregate non-ERA: an MRF report for a stored claim is found among the non-ERA responses, its claim is
        // found, and its record is stored against batch and claim with the response marked read.
        [Fact]
        public void NonEraSegregationStoresTheClaimRecordAndMarksTheResponseRead()
        {
            decimal batch = Batch(out string tracking, out _, out decimal[] det, client: 4242);
            string mrf = Mrf(tracking, det[1]);
            decimal resp = Pending(mrf), era = Pending(Era);

            var pending = Req.GetPendingEmdeonNonERAResponseFiles().Select(p => p.N_GetFile_Response_Id).ToList();
            Assert.Contains(resp, pending);
            Assert.DoesNotContain(era, pending);

            var ci = Lookup("", "EP" + tracking + "01", 0, det[1], client: 4242);
            Assert.Equal(batch, ci.N_837RequestId);
            Assert.Equal(det[1], ci.N_837_Claim_Id);

            Req.SaveSegregatedResponseDetailsOfNonERA(new List<ClaimInfo> { Seg(ci.N_837RequestId, resp, ci.N_837_Claim_Id, mrf, "RPT-05", "CLAIM STATUS") });

            var rows = Segregated(resp);
            Assert.Single(rows);
            Assert.Equal(new object[] { batch, det[1], "RPT-05", mrf }, rows[0]);
            Assert.True(IsRead(resp));
            Assert.DoesNotContain(resp, Req.GetPendingEmdeonNonERAResponseFiles().Select(p => p.N_GetFile_Response_Id));
        }

        // Segregate: the batch is pending with its tracking and ISA numbers, every pending response is
        // offered, the claim number gives batch and claim, and the stored record ties them.
        [Fact]
        public void SegregateStoresRecordsAgainstThePending837()
        {
            decimal batch = Batch(out string tracking, out decimal isa, out decimal[] det);
            decimal resp = Pending(Mrf(tracking, det[0])), era = Pending(Era);

            var b = Req.GetPending837().Single(p => p.N_837RequestId == batch);
            Assert.Equal(tracking, b.Emdeon_Tracking_Num);
            Assert.Equal(isa, b.ISA_Ctrl_Num);
            var pending = Req.GetPendingEmdeonResponseFiles().Select(p => p.N_GetFile_Response_Id).ToList();
            Assert.Contains(resp, pending);
            Assert.Contains(era, pending);

            var claim = Req.GetClaimBatchIdbyClaimNo(det[0].ToString());
            Assert.Equal(batch, claim.N_837RequestId);
            decimal claimId = Req.GetSubClaimIdbyClaimNo(batch, claim.sClaimNo);
            Assert.Equal(det[0], claimId);
            Assert.Equal(det[1], Req.GetSubClaimIdbyST(batch, 1002));

            Req.SaveSegregatedResponseDetails(new List<ClaimInfo> { Seg(batch, resp, claimId, "MRF", "RPT-05", "CLAIM STATUS") });
            Req.UpdateResponseAsRead(resp);

            Assert.Equal(new object[] { batch, det[0], "RPT-05", "MRF" }, Segregated(resp).Single());
            Assert.DoesNotContain(resp, Req.GetPendingEmdeonResponseFiles().Select(p => p.N_GetFile_Response_Id));
        }

        // Segregate ERA: only 835s (and the MCDPRD acknowledgements) are pending ERA files; each ST..SE is
        // stored as its own record of the response, which is then read.
        [Fact]
        public void EraSegregationStoresOneRecordPerTransactionSet()
        {
            decimal era = Pending(Era), ack = Pending("ACK", "MCDPRD.ACKN.SN#" + Unique()), mrf = Pending(Mrf("0", 0));

            var pending = Req.GetPendingERAFiles().Select(p => p.N_GetFile_Response_Id).ToList();
            Assert.Contains(era, pending);
            Assert.Contains(ack, pending);
            Assert.DoesNotContain(mrf, pending);

            Req.SaveSegregatedResponseDetails(new List<ClaimInfo> {
                Seg(0, era, 0, "ST*835*0001~BPR*I*10*C~SE*3*0001~", "835", "ERA"),
                Seg(0, era, 0, "ST*835*0002~BPR*I*20*C~SE*3*0002~", "835", "ERA") });
            Req.UpdateResponseAsRead(era);

            var rows = Segregated(era);
            Assert.Equal(2, rows.Count);
            Assert.All(rows, r => Assert.Equal(new object[] { 0m, 0m, "835" }, r.Take(3).ToArray()));
            Assert.Equal("ST*835*0002~BPR*I*20*C~SE*3*0002~", rows[1][3]);
            Assert.DoesNotContain(era, Req.GetPendingERAFiles().Select(p => p.N_GetFile_Response_Id));
        }

        // MRF (FI record): the claim is the one with the ST control number in the batch whose
        // tracking number the report carries.
        [Fact]
        public void MrfClaimIsFoundByStControlNumberInTheTrackedBatch()
        {
            decimal b1 = Batch(out string t1, out _, out decimal[] d1), b2 = Batch(out string t2, out _, out decimal[] d2);

            var ci = Lookup("", "EP" + t2 + "01", 1002);
            Assert.Equal(b2, ci.N_837RequestId);
            Assert.Equal(d2[1], ci.N_837_Claim_Id);
            Assert.Equal(d1[0], Lookup("", "EP" + t1, 1001).N_837_Claim_Id);
        }

        // 999: tied to the batch whose ISA control number it carries, not to a claim.
        [Fact]
        public void A999IsTiedToTheBatchByItsIsaControlNumber()
        {
            decimal batch = Batch(out _, out decimal isa, out _);
            var ci = Lookup("999", isa: isa);
            Assert.Equal(batch, ci.N_837RequestId);
            Assert.Equal(0m, ci.N_837_Claim_Id);
        }

        // Unmatched claims: an unknown claim, another batch's tracking number or another client
        // gives no batch; a claim number not stored gives no claim.
        [Fact]
        public void UnmatchedClaimsGiveNoBatch()
        {
            Batch(out string t1, out _, out decimal[] d1, client: 5);
            Batch(out string t2, out _, out _, client: 5);

            Assert.Equal(0m, Lookup("RPT-52", "EP" + t1, 0, d1[1] + 100).N_837RequestId);
            Assert.Equal(0m, Lookup("RPT-52", "EP" + t2, 0, d1[1]).N_837RequestId);
            Assert.Equal(0m, Lookup("", "EP" + t1, 0, d1[0], client: 6).N_837RequestId);
            Assert.Equal(0m, Lookup("", "EP" + t1, 1003).N_837RequestId);
            Assert.Equal(0m, Req.GetClaimBatchIdbyClaimNo((d1[1] + 100).ToString()).N_837_Claim_Id);
        }
    }
}
