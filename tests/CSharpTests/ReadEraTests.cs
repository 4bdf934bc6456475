/*
 * Integration tests that push hand-built 835 remittance strings through
 * BL.ERAReader.SaveRemittanceAdviceDetails and check the rows it writes by raw SQL. Client creates
 * a client and its patients, Segregated stores the 835 as an unread segregated response, and Read
 * runs the reader on it. Claims, Services, Transactions, Remarks and ReadMark then read back what
 * was saved under that segment. The client must exist before Read is called so the reader can
 * attribute the ERA and its claims. The tax id and NPI from Unique are placed both in the client
 * row and in the 835.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.DAL;
using Xunit;
using static ERAReader.Tests.TestDb;

namespace ERAReader.Tests
{
    // What frmClaimRequest's read-ERA buttons do with each segregated 835 through
    // BL.ERAReader.SaveRemittanceAdviceDetails (DAL ERAReader.SaveinToDB): the ERA tables filled, the record read.
    public class ReadEraTests
    {
        static readonly Random Rnd = new Random();
        /// <summary>
        /// Nine digits: a six-digit number times 1000 plus 0 to 998, e.g. 123456 and 78 give
        /// 123456078. The tests take all nine as the tax id and prefix "9" to make a ten-digit NPI.
        /// </summary>
        static long Unique() { lock (Rnd) return Rnd.Next(100000, 999999) * 1000L + Rnd.Next(0, 999); }

        // A client (encrypted name, tax id and NPI) with patients of the given chart numbers; returns the client id.
        static decimal Client(string taxId, string npi, params string[] charts)
        {
            // Name, tax id and NPI are stored encrypted. The next line finds the row by encrypting
            // the NPI again, which relies on Encrypt returning the same text for the same input.
            Scalar("INSERT INTO tbl_In_Client (VC_Client_Name, VC_Tax_ID, VC_NPI, B_Is_Deleted) VALUES (@p0, @p1, @p2, 0)",
                Cryptography.Encrypt("ERA Clinic " + taxId), Cryptography.Encrypt(taxId), Cryptography.Encrypt(npi));
            decimal client = Convert.ToDecimal(Scalar("SELECT MAX(N_Client_ID) FROM tbl_In_Client WHERE VC_NPI = @p0", Cryptography.Encrypt(npi)));
            // Each chart string becomes an active, undeleted patient whose last name and chart
            // number are both that string.
            foreach (string chart in charts)
                Scalar("INSERT INTO tbl_Patient (VC_First_Name, VC_Last_Name, N_Client_IDF, VC_Chart_Number, B_Is_Deleted, B_Is_InActive) VALUES ('ERA', @p1, @p0, @p1, 0, 0)", client, chart);
            return client;
        }

        static decimal Patient(decimal client, string chart) =>
            Convert.ToDecimal(Scalar("SELECT N_Patient_ID FROM tbl_Patient WHERE N_Client_IDF = @p0 AND VC_Chart_Number = @p1", client, chart));

        // An unread segregated 835 as the ERA segregation stores it; returns its id.
        static decimal Segregated(string era)
        {
            // Stored as an unread 835 response, with B_Read_Status 0 and zero for each linked id.
            Scalar("INSERT INTO tbl_Emdeon_Segregated_Responses (N_837Cl_Idf, N_Response_Idf, VC_Response, VC_Response_Type, VC_Type_Name, N_837Det_Idf, B_Read_Status) VALUES (0, 0, @p0, '835', 'ERA', 0, 0)", era);
            return Convert.ToDecimal(Scalar("SELECT MAX(N_Seg_Id) FROM tbl_Emdeon_Segregated_Responses WHERE VC_Response = @p0", era));
        }

        /// <summary>
        /// Runs the reader with source "EMDEON" and user "eratest". It returns the reader's
        /// Errormsg, which is empty after a clean read, and passes the segment id out for the later
        /// queries.
        /// </summary>
        static string Read(string era, out decimal seg)
        {
            seg = Segregated(era);
            var reader = new BL.ERAReader();
            reader.SaveRemittanceAdviceDetails(era, seg, "EMDEON", "eratest");
            return reader.Errormsg;
        }

        static decimal EraId(decimal seg) => Convert.ToDecimal(Scalar("SELECT N_ERA_Id FROM tbl_Emdeon_ERAs WHERE N_Seg_IdF = @p0", seg));

        /// <summary>
        /// The column order is relied on by index: 0 claim id, 7 patient id, 8 last name, 9
        /// statement from date, 10 received date.
        /// </summary>
        static List<object[]> Claims(decimal era) => Rows("SELECT N_ERAClaim_Id, Patient_Control_Number, Claim837_Det_Id, Status_Code, Charge_Amount, Payment_Amount, Coverage_Amount, N_Patient_Id, Patient_Last_Name, Statement_FromDate, Received_Date FROM tbl_Emdeon_ERA_Claims WHERE N_ERA_Idf = @p0 ORDER BY N_ERAClaim_Id", era);

        static List<object[]> Services(object claim) => Rows("SELECT N_Service_Id, Procedure_Code, Modifiers, Units, Charge_Amount, Allowed_Amount, Service_Date_From, Service_Date_To, Line_Item_Control_Number FROM tbl_Emdeon_ERA_ClaimServices WHERE N_ERAClaim_IdF = @p0 ORDER BY N_Service_Id", claim);

        /// <summary>
        /// Each transaction becomes "type/group/reason/amount", with decimals printed to two
        /// places. DBNull prints as empty, so a payment row reads like "PAY///200.00".
        /// </summary>
        static string Transactions(object service) => string.Join(" ", Rows("SELECT VC_Type, VC_Group_Code, VC_Reason_Code, Amount FROM tbl_Emdeon_ERA_ClaimService_Transactions WHERE N_Service_Idf = @p0 ORDER BY N_Trn_Id", service)
            .Select(r => string.Join("/", r.Select(v => v is decimal d ? d.ToString("0.00") : v.ToString()))));

        static string Remarks(object service) => string.Join(" ", Rows("SELECT VC_Remark_Code FROM tbl_Emdeon_ERA_ClaimService_HC_Remarks WHERE N_Service_Idf = @p0 ORDER BY N_ID", service).Select(r => r[0]));

        // Status, error text, client and ERA id recorded with the read mark.
        static object[] ReadMark(decimal seg) => Rows("SELECT s.B_Read_Status, r.IsAutoPost, r.Errormsg, r.CID, r.ERAID, r.UserID FROM tbl_Emdeon_Segregated_Responses s JOIN tbl_Emdeon_Segregated_Response_Read r ON r.N_Seg_Idf = s.N_Seg_Id WHERE s.N_Seg_Id = @p0", seg).Single();

        /// <summary>
        /// Sixteen fixed segments plus the body, joined by "~". SE counts body + 17 because the
        /// count includes ST through LX and SE itself, and the trailing empty string ends the last
        /// segment with "~". BPR carries 397.65 and 2024-03-15, DTM*405 carries 2024-03-14, REF*2U
        /// the payer id, N1*PE the NPI and REF*TJ the tax id.
        /// </summary>
        static string Era835(string taxId, string npi, string payerId, params string[] body) => string.Join("~", new[] {
            "ST*835*0001", "BPR*I*397.65*C*ACH*CCP*01*011000015*DA*123456789*1512345678**01*021000021*DA*987654321*20240315",
            "TRN*1*EFT" + taxId + "*1512345678", "REF*EV*RECV01", "DTM*405*20240314",
            "N1*PR*ACME HEALTH PLAN", "N3*100 PAYER ST*SUITE 5", "N4*ATLANTA*GA*30301", "REF*2U*" + payerId,
            "PER*CX*CLAIMS DEPT*TE*8005551212", "PER*BL*EDI HELP*TE*8005553434",
            "N1*PE*ERA TEST CLINIC*XX*" + npi, "N3*1 CLINIC WAY", "N4*DALLAS*TX*75201", "REF*TJ*" + taxId, "LX*1" }
            .Concat(body).Concat(new[] { "SE*" + (body.Length + 17) + "*0001", "" }));

        /// <summary>
        /// Two claims whose control numbers are a chart plus "Z-501" and "Z-502", with service
        /// lines covering modifiers, units, split CAS amounts, LQ remarks and line dates. A closing
        /// PLB carries the NPI.
        /// </summary>
        static string[] TwoClaims(string chartA, string chartB, string npi) => new[] {
            "CLP*" + chartA + "Z-501*1*500*300*50*12*PCN0001*11*1", "CAS*PR*1*50",
            "NM1*QC*1*DOE*JANE****MI*MEM001", "NM1*IL*1*DOE*JOHN****MI*SUB001", "NM1*82*1*SMITH*ANN****XX*1111111111",
            "REF*1L*GRP77", "DTM*050*20240301", "DTM*232*20240220", "DTM*233*20240221", "AMT*AU*450",
            "SVC*HC:99213:25*300*200**1", "DTM*472*20240220", "CAS*CO*45*60", "CAS*PR*1*30**2*10", "REF*6R*LINE1", "AMT*B6*240", "LQ*HE*N130", "LQ*HE*M15",
            "SVC*HC:97110:GP:59*200*100**3", "DTM*472*20240221", "CAS*CO*45*100", "REF*6R*LINE2", "AMT*B6*100",
            "CLP*" + chartB + "Z-502*2*150*75.25*0*12*PCN0002*11*1", "NM1*QC*1*ROE*RICHARD****MI*MEM002", "NM1*74*1*ROWE*RICK", "DTM*232*20240222", "DTM*233*20240223",
            "SVC*HC:90834*150*75.25", "DTM*150*20240222", "DTM*151*20240223", "CAS*CO*45*50*1", "CAS*OA*23*24.75", "LQ*HE*MA01",
            "PLB*" + npi + "*20241231*WO:ACCT55*-25.5*L6*3.1" };

        // One read of an ERA paying a claim of each of a client's patients: the advice saved for
        // its client and payer, one claim row per CLP and one service row per SVC, a payment then
        // one adjustment per CAS reason and the LQ remarks per line, the PLB at clinic level, and
        // the record marked read.
        [Fact]
        public void ReadEra_SavesTheAdviceClaimsLinesAndAdjustmentsAndMarksItRead()
        {
            long u = Unique();
            string tax = u.ToString().Substring(0, 9), npi = "9" + tax, a = "ERA" + u + "A", b = "ERA" + u + "B";
            decimal client = Client(tax, npi, a, b);
            // The payer id matches the 835's REF*2U, so the ERA row should carry this insurance's
            // id.
            Scalar("INSERT INTO tbl_Insurance (VC_Insurance_Company_Name, VC_insurance_Payer_Id, B_Insurance_Is_Deleted) VALUES ('ACME', @p0, 0)", "P" + u);
            decimal ins = Convert.ToDecimal(Scalar("SELECT N_Insurance_ID FROM tbl_Insurance WHERE VC_insurance_Payer_Id = @p0", "P" + u));

            // An empty error text means the read completed.
            Assert.Equal("", Read(Era835(tax, npi, "P" + u, TwoClaims(a, b, npi)), out decimal seg));

            var era = Rows("SELECT N_ERA_Id, Payment_Amount, Credit_Debit_Flag, Payment_Method_Code, Payment_Effective_Date, Production_Date, EFT_Check_Reference_Number, VC_PR_Name, Additional_Payer_Id, PE_NPI, PE_TaxID, ClientId, N_InsuranceId FROM tbl_Emdeon_ERAs WHERE N_Seg_IdF = @p0", seg).Single();
            // Compared without the id column: payment, flag, method and date from BPR, production
            // date from DTM*405, trace from TRN, payer from N1*PR and REF*2U, NPI and tax id from
            // the payee loop.
            Assert.Equal(new object[] { 397.65m, "C", "ACH", new DateTime(2024, 3, 15), new DateTime(2024, 3, 14), "EFT" + tax, "ACME HEALTH PLAN", "P" + u, npi, tax, client, ins }, era.Skip(1));
            Assert.Equal(new object[] { true, 0, "", (int)client, Convert.ToInt32(era[0]), "eratest" }, ReadMark(seg));

            var claims = Claims((decimal)era[0]);
            // The patient is found from the part of CLP01 before "Z-", e.g. "ERA123456078AZ-501"
            // gives chart "ERA123456078A".
            Assert.Equal(new[] { Patient(client, a), Patient(client, b) }, claims.Select(c => (decimal)c[7]));
            // The number after "Z-" lands in Claim837_Det_Id as 501. Status "1", charge 500 and
            // paid 300 come from CLP, and coverage 450 comes from AMT*AU.
            Assert.Equal(new object[] { a + "Z-501", 501m, "1", 500m, 300m, 450m }, claims[0].Skip(1).Take(6));
            Assert.Equal(new object[] { "DOE", new DateTime(2024, 2, 20), new DateTime(2024, 3, 1) }, claims[0].Skip(8));
            // The second claim has no AMT*AU, so its coverage amount is null.
            Assert.Equal(new object[] { b + "Z-502", 502m, "2", 150m, 75.25m, DBNull.Value }, claims[1].Skip(1).Take(6));
            // The corrected first and last name come from NM1*74.
            Assert.Equal(new object[] { "RICK", "ROWE" }, Rows("SELECT Corrected_Patient_Insured_First_Name, Corrected_Patient_Insured_Last_Name FROM tbl_Emdeon_ERA_Claims WHERE N_ERAClaim_Id = @p0", claims[1][0]).Single());
            var lines = Services(claims[0][0]);
            // "HC:99213:25" splits into code and modifier. Units 1 come from SVC05, allowed 240
            // from AMT*B6, and DTM*472 sets both dates.
            Assert.Equal(new object[] { "99213", "25", 1m, 300m, 240m, new DateTime(2024, 2, 20), new DateTime(2024, 2, 20), "LINE1" }, lines[0].Skip(1));
            // More than one modifier is stored comma-joined, "GP,59", and units 3 come from SVC05.
            Assert.Equal(new object[] { "97110", "GP,59", 3m, 200m, 100m, new DateTime(2024, 2, 21), new DateTime(2024, 2, 21), "LINE2" }, lines[1].Skip(1));
            // Each CAS reason/amount pair becomes its own row: "CAS*PR*1*30**2*10" gives PR/1/30
            // and PR/2/10, after the line's PAY row.
            Assert.Equal("PAY///200.00 ADJ/CO/45/60.00 ADJ/PR/1/30.00 ADJ/PR/2/10.00", Transactions(lines[0][0]));
            Assert.Equal("N130 M15", Remarks(lines[0][0]));
            Assert.Equal("PAY///100.00 ADJ/CO/45/100.00", Transactions(lines[1][0]));
            Assert.Equal("", Remarks(lines[1][0]));
            // Units default to one without SVC05; DTM 150/151 give the line's from and to dates.
            var line3 = Services(claims[1][0]).Single();
            // No modifiers store as an empty string; with no AMT*B6 and no REF*6R, the allowed
            // amount and line control number are null.
            Assert.Equal(new object[] { "90834", "", 1m, 150m, DBNull.Value, new DateTime(2024, 2, 22), new DateTime(2024, 2, 23), DBNull.Value }, line3.Skip(1));
            // The trailing 1 in "CAS*CO*45*50*1" does not change the stored 50.
            Assert.Equal("PAY///75.25 ADJ/CO/45/50.00 ADJ/OA/23/24.75", Transactions(line3[0]));
            Assert.Equal("MA01", Remarks(line3[0]));

            // The PLB amounts are mapped Decimal(18,0): stored as whole amounts, rounded.
            var plb = Rows("SELECT VC_ProviderNPI, VC_ProviderID, SDT_FiscalPeriod, VC_AdjustmentReasonCode1, VC_ProviderAdjustmenIdentifier1, Monetary_Amount1, VC_AdjustmentReasonCode2, VC_ProviderAdjustmenIdentifier2, Monetary_Amount2, VC_AdjustmentReasonCode3 FROM tbl_ProviderAdjustment WHERE N_ERAIDF = @p0", era[0]).Single();
            // "WO:ACCT55" splits into reason code and identifier, while "L6" alone leaves the
            // identifier null. For example -25.5 is stored as -26 and 3.1 as 3.
            Assert.Equal(new object[] { npi, 0m, new DateTime(2024, 12, 31), "WO", "ACCT55", -26m, "L6", DBNull.Value, 3m, DBNull.Value }, plb);
        }

        [Fact]
        public void UnknownPatient_ClaimIsKeptWithoutPatientAndTheRecordIsRead()
        {
            long u = Unique();
            string tax = u.ToString().Substring(0, 9), npi = "9" + tax;
            decimal client = Client(tax, npi);
            // The chart "NOPAT…" matches none of the client's patients, because Client was given
            // no charts.
            string era = Era835(tax, npi, "P" + u, "CLP*NOPAT" + u + "Z-900*1*80*80**12*PCN9*11*1", "NM1*QC*1*NOBODY*NED****MI*MEM9", "SVC*HC:99212*80*80", "DTM*472*20240305");

            Assert.Equal("", Read(era, out decimal seg));

            var claim = Claims(EraId(seg)).Single();
            Assert.Equal(new object[] { "NOPAT" + u + "Z-900", 900m, "1", 80m, 80m }, claim.Skip(1).Take(5));
            // The claim is still saved, with patient id 0.
            Assert.Equal(0m, claim[7]);
            Assert.Equal("PAY///80.00", Transactions(Services(claim[0]).Single()[0]));
            // The record is still marked read, with no error and the client recorded.
            Assert.Equal(new object[] { true, 0, "", (int)client }, ReadMark(seg).Take(4));
        }

        [Fact]
        public void ClientFoundByTheEncryptedTaxIdOfAProviderInsuranceSetting()
        {
            long u = Unique();
            string tax = u.ToString().Substring(0, 9), npi = "9" + tax, a = "ERA" + u + "A";
            // The client's own tax id is stored as "X"+tax, so it differs from the 835's REF*TJ;
            // only the provider-insurance row below holds the 835's tax id.
            decimal client = Client("X" + tax, npi, a);
            Scalar("INSERT INTO tbl_In_Client_ProviderInsurance (N_Client_Idf, VC_Tax_ID) VALUES (@p0, @p1)", client, Cryptography.Encrypt(tax));

            // The error text is not checked here; only where the ERA and claim were attributed.
            Read(Era835(tax, npi, "P" + u, "CLP*" + a + "Z-1*1*10*10**12*PCN1*11*1", "SVC*HC:99211*10*10"), out decimal seg);

            Assert.Equal(client, Convert.ToDecimal(Scalar("SELECT ClientId FROM tbl_Emdeon_ERAs WHERE N_Seg_IdF = @p0", seg)));
            Assert.Equal(Patient(client, a), Claims(EraId(seg)).Single()[7]);
        }
    }
}
