using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.BO;
using ERAReader.DAL.DataAccess;
using Xunit;
using BLCrypt = ERAReader.BL.Common.Cryptography;
using static ERAReader.Tests.TestDb;

namespace ERAReader.Tests
{
    // The claim page's Generate Claim (the BL calls btnGenerateClaim makes) and Button1
    // (BL.Claim.TestConnection), with the 837P rules they rest on.
    public class Generate837Tests
    {
        static readonly Random Rnd = new Random();

        // A client (AXCLnnnn, listed on the claim page) with a provider, a payer, patient 1 insured
        // as self and patient 2 as 1's child; visit 1 has two lines, visit 2 one.
        static decimal NewClientWithVisits(out decimal p1, out decimal p2)
        {
            int n; lock (Rnd) n = Rnd.Next(100000000, 999999999);
            using (var db = Db())
            {
                var c = new tbl_In_Client { VC_Client_Name = BLCrypt.Encrypt("Sunrise Clinic"), VC_AX_Client_ID = "AXCL" + (n % 10000).ToString("D4"),
                    VC_Address_1 = "100 Main St", VC_City = "Springfield", VC_State = "IL", VC_Zip_Code = "62701",
                    VC_NPI = BLCrypt.Encrypt("1234567893"), VC_Tax_ID = BLCrypt.Encrypt("363456789"), B_Is_Deleted = false };
                var ins = new tbl_Insurance { VC_Insurance_Company_Name = "ACME HEALTH", Emdeon837ID = "ACME1", B_Insurance_Is_Deleted = false };
                db.tbl_In_Clients.InsertOnSubmit(c);
                db.tbl_Insurances.InsertOnSubmit(ins);
                db.SubmitChanges();
                db.tbl_In_Client_Providers.InsertOnSubmit(new tbl_In_Client_Provider { N_Client_IDF = c.N_Client_ID, VC_First_Name = BLCrypt.Encrypt("JOHN"),
                    VC_Last_Name = BLCrypt.Encrypt("CARTER"), VC_NPI = BLCrypt.Encrypt("1987654321"), VC_Tax_ID = BLCrypt.Encrypt("364567890"),
                    VC_Speciality_Taxonomy = "Behavioral Health/Counselor/101Y00000X", Medisoft_Code = n.ToString() });
                var a = new tbl_Patient { N_Client_IDF = c.N_Client_ID, VC_Last_Name = "SMITH", VC_First_Name = "ANNA", VC_Gender = "Female", SDT_DOB = new DateTime(1980, 5, 1),
                    VC_Address_1 = "12 Oak Ave", VC_City = "Springfield", VC_State = "IL", VC_Zip_Code = "627011234", VC_Chart_Number = "SMI01", SDT_Signature_Date = new DateTime(2026, 1, 2) };
                var b = new tbl_Patient { N_Client_IDF = c.N_Client_ID, VC_Last_Name = "SMITH", VC_First_Name = "BEN", VC_Gender = "Male", SDT_DOB = new DateTime(2010, 2, 3),
                    VC_Address_1 = "12 Oak Ave", VC_City = "Springfield", VC_State = "IL", VC_Zip_Code = "62701", VC_Chart_Number = "SMI02" };
                db.tbl_Patients.InsertOnSubmit(a);
                db.tbl_Patients.InsertOnSubmit(b);
                db.SubmitChanges();
                foreach (var dep in new[] { a, b })
                    db.tbl_Patient_Insurance_Infos.InsertOnSubmit(new tbl_Patient_Insurance_Info { N_Patient_IDF = a.N_Patient_ID, N_Dependant_IDF = dep.N_Patient_ID,
                        N_Insurance_IDF = ins.N_Insurance_ID, VC_Insurance_Type = "Primary", VC_Policy_Num = "POL" + n,
                        VC_DependantRelationship = dep == a ? "Self" : "Child", SDT_Modified_ON = DateTime.Now });
                var lines = db.GetTable<tbl_Transaction>();
                lines.InsertOnSubmit(Line(c, a, n, new DateTime(2026, 12, 1), "90837", 150, "F32.9", "F41.1"));
                lines.InsertOnSubmit(Line(c, a, n, new DateTime(2026, 12, 1), "90785", 20, "F41.1", "Z63.0"));
                lines.InsertOnSubmit(Line(c, b, n, new DateTime(2026, 12, 2), "90834", 100, "F90.0", null));
                db.SubmitChanges();
                p1 = a.N_Patient_ID; p2 = b.N_Patient_ID;
                return c.N_Client_ID;
            }
        }

        static tbl_Transaction Line(tbl_In_Client c, tbl_Patient p, int provider, DateTime dos, string code, decimal amount, string dx1, string dx2)
        {
            return new tbl_Transaction { ClientID = c.N_Client_ID, PatientID = p.N_Patient_ID, Entry_Number = 1, Date_From = dos, Date_To = dos, Procedure_Code = code,
                Units = 1, Amount = amount, Attending_Provider = provider, Diagnosis_Code_1 = dx1, Diagnosis_Code_2 = dx2 };
        }

        static string[] Segments(string edi) { return edi.Split(new[] { '~' }, StringSplitOptions.RemoveEmptyEntries); }
        static string El(string seg, int i) { var e = seg.Split('*'); return i < e.Length ? e[i] : null; }

        // The 837 of a claim built in memory, the way GetMedisoftClaim fills it.
        static string Build(Claim claim, out List<ErrorLog> errors)
        {
            var info = new ClaimInfo(); var sub = new List<ClaimInfo>(); errors = new List<ErrorLog>();
            return BL.Claim837Request.Get837RequestStringTest(new ClaimCollection { claim }, ref info, ref sub, ref errors);
        }

        static Claim OneClaim(string frequency, params string[] dxPerLine)
        {
            var pat = new Patient { ID = 1, ClientID = 1, LastName = "DOE", FirstName = "JANE", Address1 = "1 Elm", City = "Springfield", State = "IL", ZipCode = "62701", Gender = "Female", PatientDOB = new DateTime(1990, 1, 1) };
            var claim = new Claim { ClaimPatient = pat, PrimarySubscriber = new Patient { ID = 1 }, Frequency = frequency, POS = 11, InsuranceType = "Primary",
                PrimaryInsurance = new PatientInsuranceInfo { SubscriberID = 1, PolicyNumber = "P1", InsuranceComapnyName = "ACME", EmdeonITSId = "ACME1", InsuranceType = "Primary" },
                ProviderClient = new Client { ClientName = "CLINIC", NPI = "1234567893", Address1 = "1 Main", City = "Springfield", State = "IL", ZipCode = "62701", FederalTaxId = "363456789" },
                ClaimProvider = new Provider { LastName = "CARTER", FirstName = "JOHN", NPI = "1987654321", TaxonomyCode = "", ClientID = 1 },
                Procedures = dxPerLine.Select((dx, i) => new CPTCode { Id = i + 1, Code = "9083" + i, Amount = 10, Unit = 1, Modifiers = "", ICD9Codes = dx, NDCCode = "", StartDate = new DateTime(2026, 12, 1) }).ToList() };
            return claim;
        }

        // Generate Claim: the button's BL calls build one ST..SE per visit with every service line, and the
        // batch and one row per claim (numbered as in CLM01) are saved.
        [Fact]
        public void GenerateClaimBuildsAndSavesTheClientsBatch()
        {
            decimal p1, p2;
            decimal client = NewClientWithVisits(out p1, out p2);

            ClaimCollection claims = BL.Claim.GetClaimCollection(DateTime.Now, "", true, client);
            var info = new ClaimInfo(); var sub = new List<ClaimInfo>(); var errors = new List<ErrorLog>();
            string edi = BL.Claim837Request.Get837RequestStringTest(claims, ref info, ref sub, ref errors);

            Assert.Empty(errors.Select(e => e.Error));
            var segs = Segments(edi);
            Assert.Equal(2, segs.Count(s => s.StartsWith("ST*837*")));
            Assert.Equal(new[] { "HC:90837", "HC:90785", "HC:90834" }, segs.Where(s => s.StartsWith("SV1*")).Select(s => El(s, 1)));
            Assert.Contains("REF*EI*363456789", segs);
            Assert.Contains("HL*3*2*23*0", segs);                 // patient 2 under subscriber 1
            Assert.Contains("NM1*QC*1*SMITH*BEN", segs);
            var clm01 = segs.Where(s => s.StartsWith("CLM*")).Select(s => El(s, 1)).ToList();
            Assert.Equal(2, clm01.Count);

            info.SubmittedBy = "tester";
            decimal batch = 0;
            BL.Claim837Request.Save837RequestDetails(info, sub, errors, ref batch);
            using (var db = Db())
            {
                Assert.Equal(edi, db.tbl_Emdeon_837_Claims.Single(b => b.N_837Cl_Id == batch).VC_837);
                var rows = db.tbl_Emdeon_837_Claims_details.Where(d => d.N_837_Idf == batch).OrderBy(d => d.N_ST_Ctrl_Num).ToList();
                Assert.Equal(new[] { p1, p2 }, rows.Select(r => r.PatientId.Value));
                Assert.Equal(clm01, rows.Select(r => "Z-" + r.N_837Det_Id));
                Assert.Equal(new[] { 170m, 100m }, rows.Select(r => r.N_Total_Amount.Value));
            }
        }

        // A stored batch that cannot be read back (no ISA control number) is an error, not an empty batch.
        [Fact]
        public void UnreadableBatchIsAnError()
        {
            decimal id = Convert.ToDecimal(Scalar("INSERT INTO tbl_Emdeon_837_Claims (VC_837, B_Status) VALUES ('ISA*', 1) SELECT CONVERT(Int, SCOPE_IDENTITY())"));
            Assert.ThrowsAny<Exception>(() => new DAL.Claim().Get837ById(id));
        }

        // Button1 opens the connection named by TestConnectionString.
        [Fact]
        public void TestConnectionOpens()
        {
            BL.Claim.TestConnection();
        }

        // Envelope: ISA13 = IEA02, GS06 = GE02, GE01 = number of sets; each set has
        // ST02 = SE02 and SE01 = its segment count, ST to SE inclusive.
        [Fact]
        public void ControlNumbersAndSegmentCountsMatch()
        {
            List<ErrorLog> errors;
            var segs = Segments(Build(OneClaim(null, "F32.9"), out errors));
            string isa = segs.First(), iea = segs.Last(), gs = segs[1], ge = segs[segs.Length - 2];
            Assert.Equal(El(isa, 13), El(iea, 2));
            Assert.Equal(El(gs, 6), El(ge, 2));
            Assert.Equal("1", El(ge, 1));
            int st = Array.FindIndex(segs, s => s.StartsWith("ST*")), se = Array.FindIndex(segs, s => s.StartsWith("SE*"));
            Assert.Equal(El(segs[st], 2), El(segs[se], 2));
            Assert.Equal((se - st + 1).ToString(), El(segs[se], 1));
        }

        // CLM05-3: an empty frequency is sent as 1 (original), a replacement keeps its 7.
        [Fact]
        public void ClaimFrequencyDefaultsToOriginal()
        {
            List<ErrorLog> errors;
            Assert.Contains(Segments(Build(OneClaim(null, "F32.9"), out errors)), s => s.StartsWith("CLM*") && El(s, 5) == "11:B:1");
            Assert.Contains(Segments(Build(OneClaim("7", "F32.9"), out errors)), s => s.StartsWith("CLM*") && El(s, 5) == "11:B:7");
        }

        // HI lists each diagnosis once (dots removed, first BK, then BF), a code that is part of an
        // earlier one included; SV107 points into it.
        [Fact]
        public void DiagnosisPointersFollowTheHiList()
        {
            List<ErrorLog> errors;
            var segs = Segments(Build(OneClaim(null, "F32.9,F41.1", "F41.1,Z63.0", "F32"), out errors));
            Assert.Contains("HI*BK:F329*BF:F411*BF:Z630*BF:F32", segs);
            Assert.Equal(new[] { "1:2", "2:3", "4" }, segs.Where(s => s.StartsWith("SV1*")).Select(s => El(s, 7)));
        }

        // The no-work period is one RD8 element, start-end.
        [Fact]
        public void NoWorkPeriodIsOneDateRange()
        {
            List<ErrorLog> errors;
            var claim = OneClaim(null, "F32.9");
            claim.ClaimAppointment = new Appointment { NoWorkStartDate = new DateTime(2026, 11, 2), NoWorkEndDate = new DateTime(2026, 11, 6) };
            Assert.Contains("DTP*314*RD8*20261102-20261106", Segments(Build(claim, out errors)));
        }

        // A claim whose build throws (here one without its billing provider) is left out of the
        // file and the claim rows, GE01 counts only the sets written, and the error is logged.
        [Fact]
        public void ClaimThatCannotBeBuiltIsLoggedAndNotCounted()
        {
            var broken = OneClaim(null, "F41.1");
            broken.ProviderClient = null;
            var info = new ClaimInfo(); var sub = new List<ClaimInfo>(); var errors = new List<ErrorLog>();
            var segs = Segments(BL.Claim837Request.Get837RequestStringTest(new ClaimCollection { OneClaim(null, "F32.9"), broken }, ref info, ref sub, ref errors));
            Assert.Single(segs, s => s.StartsWith("ST*"));
            Assert.Equal("1", El(segs[segs.Length - 2], 1));
            Assert.Single(sub);
            Assert.Equal(1002, Assert.Single(errors).Id);
        }
    }
}
