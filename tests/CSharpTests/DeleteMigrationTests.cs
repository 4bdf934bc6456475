/*
 * Tests BL.DeleteMigration against the test database: each test seeds rows with random ids through
 * TestDb.Scalar, calls the BL methods as the page would, and then reads the tables directly.
 * NewMigratedClient writes one row into each of the three migration tables that MigratedRows
 * counts. A freshly seeded client therefore counts 3, and a fully deleted one counts 0. A deletion
 * has to be queued with InsertDeletedClients before GetDeletedClientList reports it as due. The
 * delete test passes back the date read from that list.
 */
using System;
using System.Data;
using System.Linq;
using ERAReader.BO;
using Xunit;
using static ERAReader.Tests.TestDb;

namespace ERAReader.Tests
{
    // What frmDeleteMigration does through BL.DeleteMigration.
    public class DeleteMigrationTests
    {
        static readonly Random Rnd = new Random();

        // A client with one migrated patient (chart number, insurance type row, staging row) and a summary.
        static int NewMigratedClient()
        {
            // An eight-digit id from 10000000 to 99999999; distinct runs are unlikely to reuse
            // one.
            int id = Rnd.Next(10000000, 100000000);
            Scalar("INSERT INTO tbl_In_Client (N_Client_ID, VC_AX_Client_ID, B_Is_Deleted) VALUES (@p0, @p1, 0)", id, "AXT" + id);
            // The patient id is the same as the client id, which lets MigratedRows look up
            // tbl_migration_primary_type by the client id.
            Scalar("INSERT INTO tbl_Patient (N_Patient_ID, N_Client_IDF, VC_Chart_Number, B_Is_InActive) VALUES (@p0, @p0, @p1, 0)", id, "CH" + id);
            Scalar("INSERT INTO tbl_migration (Chart_Number) VALUES (@p0)", "CH" + id);
            Scalar("INSERT INTO tbl_migration_primary_type (N_Patient_ID, ins_name) VALUES (@p0, 'X')", id);
            Scalar("INSERT INTO tbl_Migration_Summary (ClientID, TotalPatients) VALUES (@p0, 1)", id);
            return id;
        }

        static int MigratedRows(int id)
        {
            // @p0 is the id and @p1 the chart number "CH" + id. The sum is 3 right after seeding
            // and 0 once the deletion has removed all three rows.
            return Convert.ToInt32(Scalar("SELECT (SELECT COUNT(*) FROM tbl_migration WHERE Chart_Number = @p1)"
                + " + (SELECT COUNT(*) FROM tbl_migration_primary_type WHERE N_Patient_ID = @p0)"
                + " + (SELECT COUNT(*) FROM tbl_Migration_Summary WHERE ClientID = @p0)", id, "CH" + id));
        }

        static DeleteMigartion Item(int id, DateTime date)
        {
            // clientCode matches the VC_AX_Client_ID that NewMigratedClient seeded.
            return new DeleteMigartion { ClientID = id, clientCode = "AXT" + id, DeletedDate = date, userCode = "tester" };
        }

        // The page's check list shows each client as ClientId / ClientCode.
        [Fact]
        public void ClientListHoldsTheClient()
        {
            int id = NewMigratedClient();
            DataTable t = new BL.DeleteMigration().GetClientList().Tables[0];
            Assert.Contains(t.Rows.Cast<DataRow>(), r => r["ClientId"].ToString() == id.ToString() && r["ClientCode"].ToString() == "AXT" + id);
        }

        // Delete: a queued client is due, its deletion removes its migrated rows and marks it deleted;
        // another client's rows stay.
        [Fact]
        public void DeleteRemovesOnlyTheQueuedClientsMigratedRows()
        {
            int id = NewMigratedClient(), other = NewMigratedClient();
            var mig = new BL.DeleteMigration();
            mig.InsertDeletedClients(Item(id, DateTime.Now));

            DataTable due = mig.GetDeletedClientList(new DeleteMigartion { DeletedDate = DateTime.Now, isReadyForDeletion = true }).Tables[0];
            // Indexing [0] throws if the queued client is not among the due rows, so the test
            // fails at this point.
            DataRow row = due.Select("ClientID='" + id + "'")[0];
            DeleteMigartion item = Item(id, Convert.ToDateTime(row[1].ToString()));
            item.IsPartial = true;
            mig.DeleteClients(item);

            Assert.Equal(0, MigratedRows(id));
            // The unqueued client still has all 3 of its rows.
            Assert.Equal(3, MigratedRows(other));
            due = mig.GetDeletedClientList(new DeleteMigartion { DeletedDate = DateTime.Now, isReadyForDeletion = true }).Tables[0];
            Assert.Empty(due.Select("ClientID='" + id + "'"));
        }

        // The search lists the deletions queued on a date, and none for a date without any.
        [Fact]
        public void SearchFindsTheDeletionsQueuedOnADate()
        {
            int id = Rnd.Next(10000000, 100000000);
            // A random date up to 30000 days after 2000-01-01, at 10:00. The search below passes
            // only date.Date, so a match means the lookup works by day.
            DateTime date = new DateTime(2000, 1, 1).AddDays(Rnd.Next(0, 30000)).AddHours(10);
            var mig = new BL.DeleteMigration();
            mig.InsertDeletedClients(Item(id, date));

            DataTable t = mig.GetDeletedClientList(new DeleteMigartion { DeletedDate = date.Date }).Tables[0];
            Assert.Single(t.Select("ClientID='" + id + "'"));
            // No deletion is ever queued on a 1760 date, so the result must be empty.
            Assert.Equal(0, mig.GetDeletedClientList(new DeleteMigartion { DeletedDate = new DateTime(1760, 1, 1) }).Tables[0].Rows.Count);
        }

        // Delete, error path: a deletion that fails is logged (prc_LogMessage) and rethrown; the page
        // then records it through LogError (prc_InsertError).
        [Fact]
        public void FailedDeletionIsLogged()
        {
            int id = Rnd.Next(10000000, 100000000);
            var mig = new BL.DeleteMigration();
            // Takes the highest log id before the call, or 0 when the table is empty. Only entries
            // written after that are counted.
            int lastLog = Convert.ToInt32(Scalar("SELECT IFNULL(MAX(N_Log_ID), 0) FROM tbl_Log_Message"));

            // This id has no seeded rows, so the deletion is expected to throw.
            Exception ex = Assert.ThrowsAny<Exception>(() => mig.DeleteClients(new DeleteMigartion { ClientID = id, IsPartial = true }));
            Assert.Equal(1, Convert.ToInt32(Scalar("SELECT COUNT(*) FROM tbl_Log_Message WHERE N_Log_ID > @p0 AND VC_Type = 'Error' AND VC_Description LIKE @p1",
                lastLog, "%" + ex.Message + "%")));

            DeleteMigartion item = Item(id, DateTime.Now);
            item.errMsg = ex.Message;
            mig.LogError(item);
            Assert.Equal(ex.Message, Scalar("SELECT VC_Error FROM tbl_Deleted_Clients_Error WHERE N_Client_ID = @p0 AND B_Is_Insert = 0", id));
        }
    }
}
