/*
 * Database integration tests that drive the patient, provider, insurance and client-type DAL
 * classes through their interfaces and check what they return against rows they wrote themselves.
 * Each test first creates its own client, insurance, provider, appointment or claim rows, with
 * names and codes made unique by Unique(). It does this either through the LINQ to SQL context
 * from Db() or with raw SQL through Scalar. Writes and reads use separate DAL instances, each
 * disposed by using, so every read-back goes through a fresh object. Some results are checked a
 * second time with direct SQL.
 */
using System;
using System.Linq;
using ERAReader.BO;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;
using Xunit;
using static ERAReader.Tests.TestDb;

namespace ERAReader.Tests
{
    // DAL Patient via IPatient, and DAL Provider, Insurance, ClientType via IProvider,
    // IInsurance, IClientType.
    public class PatientServicesTests
    {
        /// <summary>
        /// Shared by all tests and locked in Unique, because System.Random is not thread-safe and
        /// xUnit can run test classes in parallel.
        /// </summary>
        static readonly Random Rnd = new Random();
        /// <summary>
        /// Six time digits followed by four random digits, e.g. 143005 and 5821 give "1430055821".
        /// The result is always ten digits, so later tests can decimal.Parse it into a numeric id.
        /// </summary>
        static string Unique() { lock (Rnd) return DateTime.Now.ToString("HHmmss") + Rnd.Next(1000, 9999); }
        /// <summary>
        /// Each call returns a new DAL instance, and every caller disposes it with using.
        /// </summary>
        static IPatient Patients() { return new DAL.Patient(); }

        /// <summary>
        /// Inserts a bare client and returns the key that SubmitChanges fills in. The taxonomy and
        /// zip it sets are the values ClientTypeOfAClient reads back.
        /// </summary>
        static decimal NewClient(string code)
        {
            using (var db = Db())
            {
                var c = new tbl_In_Client { VC_AX_Client_ID = code, VC_Speciality_Taxonomy = "207Q00000X", VC_Zip_Code = "30301", N_ChartNumber_Type = 1 };
                db.tbl_In_Clients.InsertOnSubmit(c);
                db.SubmitChanges();
                return c.N_Client_ID;
            }
        }

        /// <summary>
        /// Creates an insurance that is not flagged deleted and returns its generated id.
        /// </summary>
        static decimal NewInsurance(string name, string code)
        {
            using (var db = Db())
            {
                var i = new tbl_Insurance { VC_Insurance_Company_Name = name, VC_Insurance_Company_Code = code, B_Insurance_Is_Deleted = false };
                db.tbl_Insurances.InsertOnSubmit(i);
                db.SubmitChanges();
                return i.N_Insurance_ID;
            }
        }

        /// <summary>
        /// Saves a patient with fixed first name, birth date and address and a chart number of "C"
        /// plus the last name. Tests search by these values later. The id that SavePatient returns
        /// is stored on the returned object.
        /// </summary>
        static BO.Patient NewPatient(decimal client, string last, string term = "PAT")
        {
            var p = new BO.Patient
            {
                ClientID = client, FirstName = "Ann", LastName = last, PatientDOB = new DateTime(1980, 3, 14),
                ChartNumber = "C" + last, Gender = "F", Address1 = "1 Main St", City = "Atlanta", Phone1 = "4045550100"
            };
            using (var pat = Patients()) p.ID = pat.SavePatient(p, term);
            return p;
        }

        // Records and search: a saved patient is read back, found by name, by address and by the
        // name search, its chart number is taken, and Delete removes it.
        [Fact]
        public void SavedPatientIsFoundAndDeleted()
        {
            // The client code takes six hex characters of a GUID, so it is unique independently of
            // the last name. AutoGenerateChartNumber is later called with it.
            string u = Unique(), last = "Rec" + u, ax = "AX" + Guid.NewGuid().ToString("N").Substring(0, 6);
            decimal client = NewClient(ax);
            var p = NewPatient(client, last);
            // A positive id marks a successful save; a failed save returns 0, as shown below.
            Assert.True(p.ID > 0);
            // A subscriber whose coverage row cannot be stored (modifier id longer than its column) is not kept.
            var unsaved = new BO.Patient { ClientID = client, FirstName = "Ann", LastName = "No" + last, InsuranceID = 1, PolicyNum = "P1", InsuranceModifiedById = new string('m', 21) };
            // SavePatient reports the failed coverage row by returning 0, not by throwing. The
            // count on the next line shows the patient row is not left behind either.
            using (var pat = Patients()) Assert.Equal(0m, pat.SavePatient(unsaved, "SUB"));
            Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM tbl_Patient WHERE VC_Last_Name = @p0", "No" + last)));

            using (var pat = Patients())
            {
                // GetPatient takes the client id as a string, while most of the other lookups take
                // it as a decimal.
                var read = pat.GetPatient(client.ToString(), p.ID);
                Assert.Equal(last, read.LastName);
                Assert.Equal(new DateTime(1980, 3, 14), read.PatientDOB);
                Assert.Equal("1 Main St", read.Address1);
                Assert.True(pat.IsChartNumberExist("C" + last, client));
                // The search text is the full last name plus the first two letters of the first
                // name. Because the client is new, exactly one match is expected.
                Assert.Equal(p.ID, pat.GetFilteredPatients(client.ToString(), last + " An", "1").Single().ID);
                Assert.Equal(p.ID, pat.GetPatientInformationByName(client, last, "Ann", new DateTime(1980, 3, 14)).Single().ID);
                Assert.Equal(p.ID, pat.GetPatientInformationByAddress(client, last, "Ann", new DateTime(1980, 3, 14), "1 Main St").Single().ID);
                // A different street returns nothing, so the address is part of the match and not
                // just a tiebreak.
                Assert.Empty(pat.GetPatientInformationByAddress(client, last, "Ann", new DateTime(1980, 3, 14), "2 Main St"));
                // Expected value: first three letters of the last name, first two of the first
                // name, then "000". For last "Rec1430055821" and "Ann" that is "RecAn000".
                Assert.Equal(last.Substring(0, 3) + "An000", pat.AutoGenerateChartNumber("Ann", last, ax));
                Assert.Equal(p.ID, pat.GetPatients(client.ToString()).Single().ID);
                // Only the id, address, city and modifier are set; the next block checks that the
                // new street is what the search now matches.
                pat.UpdatePatientAddressInfo(new BO.Patient { ID = p.ID, Address1 = "9 Oak Ave", City = "Macon", ModifiedByID = "tester" });
            }
            using (var pat = Patients())
                Assert.Equal(p.ID, pat.GetPatientInformationByAddress(client, last, "Ann", new DateTime(1980, 3, 14), "9 Oak Ave").Single().ID);
            // A patient flagged deleted is left out of the search, as from the patient list.
            Scalar("UPDATE tbl_Patient SET B_Is_Deleted = 1 WHERE N_Patient_ID = @p0", p.ID);
            // After the deleted flag is set directly in SQL, the same filtered search that found
            // the patient at the start of the test comes back empty.
            using (var pat = Patients())
                Assert.Empty(pat.GetFilteredPatients(client.ToString(), last + " An", "1"));
            using (var pat = Patients())
            {
                // Delete still succeeds on a patient already flagged deleted, and GetPatient then
                // returns null rather than throwing.
                Assert.True(pat.Delete(p.ID));
                Assert.Null(pat.GetPatient(client.ToString(), p.ID));
            }
        }

        // Insurance and subscriber: a subscriber's own policy is its insurance; a dependant saved
        // on that insurance names the subscriber.
        [Fact]
        public void DependantOfASubscriberReadsBackInsuranceAndSubscriber()
        {
            string u = Unique();
            decimal client = NewClient("AX" + u);
            decimal ins = NewInsurance("Ins" + u, "IC" + u);
            // Saved with the "SUBINS" term, so its own insurance, type and policy are stored for
            // it.
            var sub = new BO.Patient { ClientID = client, FirstName = "Sam", LastName = "Sub" + u, InsuranceID = ins, InsuranceType = "Primary", PolicyNum = "POL" + u };
            using (var pat = Patients()) sub.ID = pat.SavePatient(sub, "SUBINS");
            // The dependant points at the subscriber's id and repeats the same insurance and
            // policy, but is saved with the plain "PAT" term.
            var dep = new BO.Patient
            {
                ClientID = client, FirstName = "Dee", LastName = "Dep" + u, SubscriberID = sub.ID, SubscriberRelationship = "CHILD",
                SubscriberName = "Sub" + u + ", Sam", InsuranceID = ins, InsuranceType = "Primary", PolicyNum = "POL" + u
            };
            using (var pat = Patients()) dep.ID = pat.SavePatient(dep, "PAT");

            using (var pat = Patients())
            {
                // For the subscriber's own policy the relationship reads back as "SELF" even
                // though none was set on sub.
                var own = pat.GetPatientInsuranceInfo(sub.ID.ToString());
                Assert.Equal(ins, own.InsuranceID);
                Assert.Equal("POL" + u, own.PolicyNum);
                Assert.Equal("SELF", own.SubscriberRelationship);

                // Read from the dependant's side, exactly one subscriber link is expected,
                // carrying the CHILD relationship.
                var subscriber = pat.GetPatientSubscriberInfo(dep.ID).Single();
                Assert.Equal(sub.ID, subscriber.SubscriberID);
                Assert.Equal("CHILD", subscriber.DependantRelationship);
                // GetSubscriberInsuranceInfo on the dependant returns the subscriber's record, so
                // the last name is the subscriber's.
                Assert.Equal("Sub" + u, pat.GetSubscriberInsuranceInfo(dep.ID.ToString()).LastName);
                Assert.True(pat.IsPatientInsuranceInfoExist(sub.ID, ins, "POL" + u, client, dep.ID));
                pat.UpdatePatientPCPInfo(new BO.Patient { ID = sub.ID, PatientInsuranceInfoID = own.PatientInsuranceInfoID, PCPName = "Dr Who", ModifiedByID = "tester" });
                // The image list is passed as an XML document with a path to its Image nodes; the
                // file type, path and mime type are attributes of each node.
                Assert.True(pat.PatientImageAttachment(new PatientImageAttachment { p_N_Patient_ID = sub.ID, p_XMLSchemaForImages = "/Images/Image", p_XMLMappingForImages = 1,
                    p_XMLDocumentForImages = "<Images><Image VC_File_Type=\"Front\" VC_Attachment_File_Path=\"cards/" + u + ".png\" VC_Attachment_Mime_Type=\"image/png\"/></Images>" }));
            }
            using (var pat = Patients())
            {
                Assert.Equal("Dr Who", pat.GetPatientInsuranceInfo(sub.ID.ToString()).PCPName);
                // The image is looked up by its file type, and the path comes back exactly as
                // given in the XML attribute.
                Assert.Equal("cards/" + u + ".png", pat.GetPatientInsuranceImage(sub.ID, "Front").InsuranceImagePath);
            }
        }

        // Payments: the check and the card on file are read back; a second save replaces them.
        [Fact]
        public void CheckAndCardAreReadBack()
        {
            // Client code and last name come from two separate Unique() calls.
            var p = NewPatient(NewClient("AX" + Unique()), "Pay" + Unique());
            using (var pat = Patients())
            {
                pat.SaveCheck(new PatientCheckDetail { PatientID = p.ID, NameOnCheck = "Ann", CheckNumber = 1001, IssueBank = "First", CheckDate = new DateTime(2024, 5, 1), Amount = 40m });
                pat.SaveCreditCard(new PatientCreditCardDetail { PatientID = p.ID, NameOnCard = "Ann", CC_Number = 4111111111111111m, CardCategory = "VISA", ExpiryMonth = 12, ExpiryYear = 2030 });
            }
            using (var pat = Patients())
            {
                // A second check is saved from a new instance; the read below must return it in
                // place of check 1001.
                pat.SaveCheck(new PatientCheckDetail { PatientID = p.ID, NameOnCheck = "Ann", CheckNumber = 1002, IssueBank = "First", CheckDate = new DateTime(2024, 6, 1), Amount = 55m });
            }
            using (var pat = Patients())
            {
                var check = pat.GetCheckDetail(p.ID);
                Assert.Equal(1002m, check.CheckNumber);
                Assert.Equal(55m, check.Amount);
                Assert.Equal(new DateTime(2024, 6, 1), check.CheckDate);
                var card = pat.GetCreditCard(p.ID);
                // The card number goes in and comes out as a decimal, compared whole.
                Assert.Equal(4111111111111111m, card.CC_Number);
                Assert.Equal("VISA", card.CardCategory);
                Assert.Equal(2030, card.ExpiryYear);
            }
        }

        // Copay: the balance adds up, the visit copay lands on the primary policy, and the
        // history shows what is open on each appointment.
        [Fact]
        public void CopayBalanceVisitCopayAndHistory()
        {
            string u = Unique();
            decimal client = NewClient("AX" + u);
            decimal ins = NewInsurance("Ins" + u, "IC" + u);
            var p = new BO.Patient { ClientID = client, FirstName = "Cy", LastName = "Cop" + u, InsuranceID = ins, InsuranceType = "Primary", PolicyNum = "P" + u };
            using (var pat = Patients()) p.ID = pat.SavePatient(p, "SUBINS");
            decimal provider;
            using (var db = Db())
            {
                var pr = new tbl_In_Client_Provider { N_Client_IDF = client, VC_First_Name = "Pat", VC_Last_Name = "Doc" + u };
                db.tbl_In_Client_Providers.InsertOnSubmit(pr);
                db.SubmitChanges();
                provider = pr.N_PRO_ID;
                // The appointment id reuses the unique number. Required copay 20 and paid 5 leave
                // 15 open on this appointment, which the history below reports.
                db.tbl_HH_Appointments.InsertOnSubmit(new tbl_HH_Appointment { AppointmentID = decimal.Parse(u), PatientID = p.ID, ProviderID = provider, StartDateTime = new DateTime(2024, 4, 2, 9, 0, 0), CoPayRequired = 20m, CoPayPaid = 5m, AppointmentStatus = 1 });
                db.SubmitChanges();
            }

            using (var pat = Patients())
            {
                // The return is the running balance: 0 + 10 = 10, then 10 + 7.5 = 17.5 on the
                // second call.
                Assert.Equal(10m, pat.UpdateCopayBalance(p.ID, 10m, provider, new DateTime(2024, 4, 2)));
                Assert.Equal(17.5m, pat.UpdateCopayBalance(p.ID, 7.5m, provider, new DateTime(2024, 4, 2)));
                // Sets the visit copay; the read below finds it on the primary policy.
                pat.UpdateVisitCoPay(p.ID, 25m);
            }
            using (var pat = Patients())
            {
                Assert.Equal(17.5m, pat.GetCopayBalance(p.ID).CoPayBalance);
                var visit = pat.GetVisitCoPay(p.ID);
                Assert.True(visit.IsPrimary);
                Assert.Equal(25m, visit.VisitCoPay);
                Assert.Equal("Ins" + u, visit.InsuranceName);
                // The history's CopayBalance is 15 (20 required minus 5 paid on the appointment),
                // not the 17.5 account balance.
                var h = pat.GetPatientCopayHistory(p.ID).Single();
                Assert.Equal(15m, h.CopayBalance);
                Assert.Equal("Doc" + u, h.ProviderLastName);
                Assert.True(pat.HasAppointment(p.ID));
            }
            // Confirms directly in tbl_HH_Copay_Histories that the stored balance is the 17.5
            // returned by UpdateCopayBalance.
            using (var db = Db())
                Assert.Equal(17.5m, db.tbl_HH_Copay_Histories.Single(h => h.PatientID == p.ID).CoPayBalance);
        }

        // Emergency contacts: a new contact is a cell phone; saving it again by id updates it.
        [Fact]
        public void EmergencyContactIsAddedAndUpdated()
        {
            // The last name uses its own Unique() call, separate from the client code.
            var p = NewPatient(NewClient("AX" + Unique()), "Emg" + Unique());
            using (var pat = Patients())
                pat.SavePatientEmergencyContact(p.ID, new PatientEmergencyContact { FirstName = "Eve", LastName = "Kin", Phone = "4045550111" });
            PatientEmergencyContact c;
            // PhoneType was not set on save, yet it reads back as "Cell".
            using (var pat = Patients()) c = pat.GetPatientEmergencyContacts(p.ID).Single();
            Assert.Equal("Cell", c.PhoneType);
            Assert.Equal("4045550111", c.Phone);

            // The object read back carries its ID, so saving it again updates that contact.
            c.Phone = "4045550122";
            using (var pat = Patients()) pat.SavePatientEmergencyContact(p.ID, c);
            using (var pat = Patients())
            {
                var again = pat.GetPatientEmergencyContacts(p.ID).Single();
                // Same ID and still a single row: the second save updated the contact rather than
                // adding one.
                Assert.Equal(c.ID, again.ID);
                Assert.Equal("4045550122", again.Phone);
            }
        }

        // Account: what the patient paid on appointments is the account balance; the status
        // pages the patient's claims with what was paid on each.
        [Fact]
        public void AccountBalanceAndStatus()
        {
            string u = Unique();
            decimal client = NewClient("AX" + u);
            var p = NewPatient(client, "Acc" + u);
            // Two consecutive unique numbers; each serves as both claim number and appointment id
            // for one claim.
            decimal app1 = decimal.Parse(u), app2 = app1 + 1;
            using (var db = Db())
            {
                // Two claims of 100 and 60 with different status ids; the status page below counts
                // one as complete and one as billed to insurance.
                db.tbl_Claims.InsertOnSubmit(new tbl_Claim { ClientID = client, PatientID = p.ID, Claim_Number = app1, AppointmentID = app1, Amount = 100m, DOS = new DateTime(2024, 1, 10), N_Status_ID = 3 });
                db.tbl_Claims.InsertOnSubmit(new tbl_Claim { ClientID = client, PatientID = p.ID, Claim_Number = app2, AppointmentID = app2, Amount = 60m, DOS = new DateTime(2024, 2, 10), N_Status_ID = 2 });
                db.SubmitChanges();
            }
            using (var pat = Patients())
            {
                // Appointment app1 has copay paid 20 plus patient paid 30; app2 has only 10
                // patient paid.
                pat.InsertUpdate_PatientAccount(new Appointment { ClientID = client, PatientID = p.ID, AppointmentID = app1, CoPayRequired = 20m, CoPayPaid = 20m, PatientPaid = 30m, StartDateTime = new DateTime(2024, 1, 10), CreatedBy = "tester" });
                pat.InsertUpdate_PatientAccount(new Appointment { ClientID = client, PatientID = p.ID, AppointmentID = app2, PatientPaid = 10m, StartDateTime = new DateTime(2024, 2, 10), CreatedBy = "tester" });
                // 40 is 30 + 10, the PatientPaid amounts only; the 20 copay is not added.
                Assert.Equal(40m, pat.GetPatientAccountBalance(client, (int)p.ID, DateTime.Today));

                // Two claims at one row per page give two pages, and the page returned holds the
                // app1 claim.
                var page2 = pat.GetPatientAccountStatus(client, p.ID, 2, 1);
                Assert.Equal(2, page2.TotalRows);
                Assert.Equal(2, page2.TotalPages);
                var claim = page2.Single();
                Assert.Equal(app1, claim.claimID);
                // Payments on app1 are the copay 20 plus the patient's 30, so 50; the patient
                // balance is the 100 charge minus 50.
                Assert.Equal(50m, claim.payments);
                Assert.Equal(50m, claim.patientBalance);
                // Totals cover every claim, not just this page: charges 100 + 60 = 160 and
                // payments 50 + 10 = 60.
                Assert.Equal(160m, page2.totalCharges);
                Assert.Equal(60m, page2.totalPayments);
                Assert.Equal(1m, page2.claimsCompleteCount);
                Assert.Equal(1m, page2.billedInsuranceCount);
                Assert.Equal(40m, page2.appAccoutnBalance);
            }
        }

        // Providers: the client's providers are listed, found by id, by name and by NPI.
        [Fact]
        public void ProvidersOfAClient()
        {
            string u = Unique();
            decimal client = NewClient("AX" + u);
            decimal id;
            using (var db = Db())
            {
                // The code "JP" and IsDefault both show up in GetAssignedProvider's result.
                var pr = new tbl_In_Client_Provider { N_Client_IDF = client, VC_First_Name = "Jo", VC_Last_Name = "Prov" + u, VC_Code = "JP", VC_NPI = "NPI" + u, IsDefault = true };
                db.tbl_In_Client_Providers.InsertOnSubmit(pr);
                db.SubmitChanges();
                id = pr.N_PRO_ID;
            }
            using (IProvider prov = new DAL.Provider())
            {
                var p = prov.GetAssignedProvider(client.ToString()).Single();
                Assert.Equal(id, p.ID);
                // The display name is "Last, First-[Code]".
                Assert.Equal("Prov" + u + ", Jo-[JP]", p.Name);
                // AX_ClientID is the client's VC_AX_Client_ID set by NewClient.
                Assert.Equal("AX" + u, p.AX_ClientID);
                Assert.True(p.IsDefault);
                Assert.Equal("Jo", prov.GetProviderById(id.ToString()).FirstName);
                // Filtered by last name, with an empty third argument.
                Assert.Equal(id, prov.GetFilteredAssignedProviders(client.ToString(), "Prov" + u, "").Single().ID);
                Assert.Equal(id, prov.GetProviderIdFromNPI(client, "NPI" + u));
                // An NPI with no provider returns 0 rather than throwing.
                Assert.Equal(0m, prov.GetProviderIdFromNPI(client, "none"));
            }
        }

        // Insurance: a saved 271 row is read back by patient and date; insurance lookups by
        // code, payer id and policy.
        [Fact]
        public void Saved271AndInsuranceLookups()
        {
            string u = Unique();
            var p = NewPatient(NewClient("AX" + u), "Ins" + u);
            decimal ins = NewInsurance("Ins" + u, "IC" + u);
            // The EDI row links payer id "PY"+u to the new insurance, so GetInsuranceIdByName can
            // resolve name plus payer id.
            Scalar("INSERT INTO tbl_Insurance_EDI (N_Insurance_EDI_ID, N_Insurance_IDF, N_Payer_ID) VALUES (@p0, @p1, @p2)", decimal.Parse(u), ins, "PY" + u);
            var when = new DateTime(2024, 7, 1);
            using (IInsurance i = new DAL.Insurance())
            {
                var row = new BO.Insurance { PatientID = p.ID, EligibleDate = when, Text270 = "ISA*270" + u, Message = "Active", InsuranceName = "Ins" + u };
                // Save271Insurance writes the new id back onto the passed row as ID271.
                i.Save271Insurance(7, "tester", row);
                Assert.True(row.ID271 > 0);
                // Read back by patient and eligibility date, and checked against the stored id and
                // texts.
                var back = i.Get271Insurance(p.ID, when);
                Assert.Equal(row.ID271, back.ID271);
                Assert.Equal("ISA*270" + u, back.Text270);
                Assert.Equal("Active", back.Message);
                Assert.True(i.IsInsuranceCodeExist("IC" + u));
                Assert.False(i.IsInsuranceCodeExist("none" + u));
                Assert.Equal(ins, i.GetInsuranceIdByName("Ins" + u, "PY" + u));
            }
        }

        // Client type: the client's type decides IsIxtavio; its taxonomy and zip are read back.
        [Fact]
        public void ClientTypeOfAClient()
        {
            string u = Unique();
            decimal ixtavio = NewClient("AX" + u), other = NewClient("AY" + u);
            // Two clients differing only in their type row: "Ixtavio" must make IsIxtavio true and
            // any other type false.
            Scalar("INSERT INTO tbl_Client_Type (N_Client_IDF, VC_Client_Type) VALUES (@p0, @p1)", ixtavio, "Ixtavio");
            Scalar("INSERT INTO tbl_Client_Type (N_Client_IDF, VC_Client_Type) VALUES (@p0, @p1)", other, "Opteli");
            using (IClientType ct = new DAL.ClientType())
            {
                Assert.True(ct.IsIxtavio(ixtavio));
                Assert.False(ct.IsIxtavio(other));
                // Taxonomy and zip come back as NewClient stored them.
                var info = ct.GetClientProviderInfo(ixtavio).Single();
                Assert.Equal("207Q00000X", info.Taxonomy);
                Assert.Equal("30301", info.zip);
            }
        }
    }
}
