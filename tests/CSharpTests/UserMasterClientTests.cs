using System;
using System.Linq;
using ERAReader.DAL;
using ERAReader.DAL.DataAccess;
using Xunit;
using static ERAReader.Tests.TestDb;

namespace ERAReader.Tests
{
    public class UserMasterClientTests
    {
        static readonly Random Rnd = new Random();
        static string Unique() { lock (Rnd) return DateTime.Now.ToString("HHmmss") + Rnd.Next(1000, 9999); }

        static tbl_User_Master User(string code, string login)
        {
            using (var db = Db()) return db.tbl_User_Masters.SingleOrDefault(p => p.VC_Code == code && p.VC_Login_ID == login);
        }

        static void SetLoginTime(string code, string login, DateTime when)
        {
            using (var db = Db())
            {
                db.tbl_User_Masters.Single(p => p.VC_Code == code && p.VC_Login_ID == login).SDT_Login = when;
                db.SubmitChanges();
            }
        }

        // A token set for a known user is stored on that user and lets it log in.
        [Fact]
        public void SetTokenStoresTheTokenOfAKnownUser()
        {
            string ax = "AXT" + Unique();
            using (var db = Db())
            {
                db.tbl_User_Masters.InsertOnSubmit(new tbl_User_Master { VC_Code = ax, VC_Login_ID = "known", VC_First_Name = "Known" });
                db.SubmitChanges();
            }
            var um = new BL.UserMaster();
            um.SetToken(ax, "known", "tok1");

            var row = User(ax, "known");
            Assert.Equal("tok1", row.VC_Token);
            Assert.Equal("Known", row.VC_First_Name);
            Assert.True(um.IsLogin(ax, "known", "tok1", true));
        }

        // An unknown user gets a user row of its own, found by client code and login id.
        [Fact]
        public void SetTokenAddsAnUnknownUser()
        {
            string ax = "AXT" + Unique();
            var um = new BL.UserMaster();
            Assert.Null(um.IsLogin(ax, "newuser", "tok2", true));

            um.SetToken(ax, "newuser", "tok2");

            Assert.Equal("tok2", User(ax, "newuser").VC_Token);
            Assert.True(um.IsLogin(ax, "newuser", "tok2", false));
        }

        // Another token: refused while the session is under 60 minutes old or when not logging
        // in; accepted for a login once the session is older.
        [Fact]
        public void IsLoginWithAnotherTokenDependsOnTheSessionAge()
        {
            string ax = "AXT" + Unique();
            var um = new BL.UserMaster();
            um.SetToken(ax, "u", "tok3");

            Assert.False(um.IsLogin(ax, "u", "other", true));
            SetLoginTime(ax, "u", DateTime.Now.AddMinutes(-61));
            Assert.False(um.IsLogin(ax, "u", "other", false));
            Assert.True(um.IsLogin(ax, "u", "other", true));
        }

        // IsTokenActive as written: false under 60 minutes after the last login, true after,
        // null for a token the user does not hold.
        [Fact]
        public void IsTokenActiveFollowsTheLastLogin()
        {
            string ax = "AXT" + Unique();
            var um = new BL.UserMaster();
            um.SetToken(ax, "u", "tok4");

            Assert.False(um.IsTokenActive(ax, "u", "tok4"));
            Assert.Null(um.IsTokenActive(ax, "u", "other"));
            SetLoginTime(ax, "u", DateTime.Now.AddHours(-2));
            Assert.True(um.IsTokenActive(ax, "u", "tok4"));
        }

        class ClientData { public decimal Id, Aloc; public string Ax, Npi, Tax, ProvTax, InsTax; }

        static ClientData MakeClient(bool chartAuto)
        {
            string u = Unique();
            var d = new ClientData { Ax = "AXT" + u, Npi = "1" + u, Tax = "7" + u, ProvTax = "8" + u, InsTax = "9" + u };
            using (var db = Db())
            {
                var c = new tbl_In_Client
                {
                    VC_AX_Client_ID = d.Ax, VC_Client_Name = Cryptography.Encrypt("Clinic " + u), VC_NPI = Cryptography.Encrypt(d.Npi),
                    VC_Tax_ID = Cryptography.Encrypt(d.Tax), VC_Address_1 = "1 Main St", VC_City = "Springfield", HF_Location = "MAIN",
                    B_Is_Chart_Auto = chartAuto
                };
                db.tbl_In_Clients.InsertOnSubmit(c);
                db.SubmitChanges();
                d.Id = c.N_Client_ID;
                var a = new tbl_In_Client_Alternate_Location { N_Client_IDF = d.Id, VC_Location_Code = "EAST", VC_Address_1 = "9 East Rd", VC_NPI = Cryptography.Encrypt("2" + u) };
                db.tbl_In_Client_Alternate_Locations.InsertOnSubmit(a);
                // tbl_Location's entity has no key, so LINQ does not insert it.
                const string loc = "INSERT INTO tbl_Location (N_ClientIDF, VC_Facility_Code, VC_Name, VC_LocationCode, B_Is_Active, B_Is_Deleted) VALUES ({0}, {1}, {2}, {3}, {4}, {5})";
                db.ExecuteCommand(loc, d.Id, "F1", "East", "EAST", true, false);
                db.ExecuteCommand(loc, d.Id, "F2", "Old", "OLD", false, false);
                db.ExecuteCommand(loc, d.Id, "F3", "Gone", "GONE", true, true);
                db.tbl_In_Client_Providers.InsertOnSubmit(new tbl_In_Client_Provider { N_Client_IDF = d.Id, VC_Tax_ID = Cryptography.Encrypt(d.ProvTax) });
                db.tbl_In_Client_ProviderInsurances.InsertOnSubmit(new tbl_In_Client_ProviderInsurance { N_Client_Idf = d.Id, VC_Tax_ID = Cryptography.Encrypt(d.InsTax) });
                db.SubmitChanges();
                d.Aloc = a.N_ALOC_ID;
            }
            return d;
        }

        // The client is found by id, AX code, tax id and NPI, with its name and NPI decrypted.
        [Fact]
        public void ClientLookupsFindTheClient()
        {
            var d = MakeClient(true);
            var bl = new BL.Client();

            Assert.Equal(d.Ax, bl.GetClientAXID(d.Id));
            Assert.True(bl.IsClientCodeExist(d.Ax.ToLower()));
            var c = bl.GetClientById(d.Id.ToString(), 0);
            Assert.Equal(d.Id, c.ClientID);
            Assert.EndsWith(d.Ax.Substring(3), c.ClientName);
            Assert.Equal(d.Npi, c.NPI);
            Assert.Equal("MAIN", c.LocationCode);
            Assert.True(bl.IsChartNumberAutoGenerated(d.Id.ToString()));
            Assert.Equal(d.Id, bl.GetClientIdFromTaxid(Cryptography.Encrypt(d.Tax)));
            Assert.Equal(d.Id, bl.GetClientIdNPI(Cryptography.Encrypt(d.Npi)));
        }

        // A location id other than 0 reads the alternate location, with the client's name.
        [Fact]
        public void GetClientByIdReadsTheAlternateLocation()
        {
            var d = MakeClient(false);
            var c = new BL.Client().GetClientById(d.Id.ToString(), d.Aloc);

            Assert.Equal("EAST", c.LocationCode);
            Assert.Equal("9 East Rd", c.Address1);
            Assert.Equal("Clinic " + d.Ax.Substring(3), c.ClientName);
            Assert.Equal("2" + d.Ax.Substring(3), c.NPI);
            Assert.False(new BL.Client().IsChartNumberAutoGenerated(d.Id.ToString()));
        }

        // Only active, not deleted locations are listed.
        [Fact]
        public void GetLocationListsActiveLocationsOnly()
        {
            var d = MakeClient(true);
            var locs = new BL.Client().GetLocation(d.Id.ToString());

            Assert.Equal("EAST", Assert.Single(locs).LocationCode);
            Assert.Equal("F1", locs[0].Facility);
        }

        // A tax id missing from the client is looked up in the provider and provider-insurance
        // settings; one found nowhere gives 0.
        [Fact]
        public void TaxIdLookupsFallBackToProviderSettings()
        {
            var d = MakeClient(true);
            var bl = new BL.Client();

            Assert.Equal(0, bl.GetClientIdFromTaxid(Cryptography.Encrypt(d.ProvTax)));
            Assert.Equal(d.Id, bl.GetClientIdFromProviderSetting(Cryptography.Encrypt(d.ProvTax)));
            Assert.Equal(d.Id, bl.GetClientIdFromProviderInsranceSetting(Cryptography.Encrypt(d.InsTax)));
            Assert.Equal(0, bl.GetClientIdNPI(Cryptography.Encrypt("0" + d.Npi)));
        }
    }
}
