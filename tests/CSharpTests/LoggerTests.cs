using System;
using System.Configuration;
using System.Data.SqlClient;
using JalteTix;
using Xunit;

namespace ERAReader.Tests
{
    public class LoggerTests
    {
        static readonly string ConStr = ConfigurationManager.AppSettings["constring"];

        // The row prc_LogMessage wrote under the id LogToDB returned: type, description, source, user, status.
        static string Row(int id)
        {
            using (var conn = new SqlConnection(ConStr))
            using (var cmd = new SqlCommand("SELECT VC_Type, VC_Description, VC_Source, VC_User, B_Status FROM tbl_Log_Message WHERE N_Log_ID = @id", conn))
            {
                cmd.Parameters.AddWithValue("@id", id);
                conn.Open();
                using (var r = cmd.ExecuteReader())
                    return r.Read() ? string.Join("|", r[0], r[1], r[2], r[3], r[4]) : null;
            }
        }

        // LogToDB writes the entry through prc_LogMessage and returns the new entry's id.
        [Fact]
        public void LogToDBReturnsTheNewLogId()
        {
            string text = "claim 42 rejected " + Guid.NewGuid();
            int id = Logger.LogToDB(ConStr, MessageType.Error, text, SourceType.DAL, "tester", DateTime.Now, true);

            Assert.True(id > 0);
            Assert.Equal("Error|" + text + "|DAL|tester|True", Row(id));
        }

        // The overload with typed parameters writes and returns the new id the same way.
        [Fact]
        public void TypedLogToDBReturnsTheNewLogId()
        {
            string text = "ERA file read " + Guid.NewGuid();
            int id = Logger.LogToDB(ConStr, MessageType.Information, text, SourceType.ERA, "batch", DateTime.Now, false, 0);

            Assert.True(id > 0);
            Assert.Equal("Information|" + text + "|ERA|batch|False", Row(id));
        }

        // A write that cannot be made (no such database) gives 0 from both overloads, not an exception.
        [Fact]
        public void LogToDBGivesZeroWhenTheWriteFails()
        {
            string bad = new SqlConnectionStringBuilder(ConStr) { InitialCatalog = "no_such_db" }.ConnectionString;

            Assert.Equal(0, Logger.LogToDB(bad, MessageType.Error, "x", SourceType.DAL, "tester", DateTime.Now, true));
            Assert.Equal(0, Logger.LogToDB(bad, MessageType.Error, "x", SourceType.DAL, "tester", DateTime.Now, true, 0));
        }
    }
}
