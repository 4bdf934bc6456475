/*
 * Gives the tests raw SQL on the test database and a way to stage files on an SFTP server. Scalar
 * and Rows each open a fresh connection per call, bind the given values by position as @p0, @p1,
 * ..., and return the first cell or every row as object arrays. WithRemoteFiles uploads the files,
 * runs the test body, then deletes them even when the body throws.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using ERAReader.DAL.DataAccess;
using Renci.SshNet;

namespace ERAReader.Tests
{
    // What the tests share: SQL on the test database (values as @p0, @p1, ...), its data context, and
    // files on the SFTP stand-in (scripts/stubs.sh).
    internal static class TestDb
    {
        internal const string SftpHost = "127.0.0.1", SftpUser = "sftpuser", SftpPassword = "sftppass";
        internal const int SftpPort = 2222;

        internal static object Scalar(string text, params object[] values)
        {
            using (var conn = new SqlConnection(DBDataContext.ConnectionString))
            using (var cmd = new SqlCommand(text, conn))
            {
                // Binding is by position: values[2] becomes @p2, so the SQL text must name its
                // parameters in that order.
                for (int i = 0; i < values.Length; i++) cmd.Parameters.AddWithValue("@p" + i, values[i]);
                conn.Open();
                // ExecuteScalar returns the first column of the first row, or null when no row
                // comes back.
                return cmd.ExecuteScalar();
            }
        }

        internal static List<object[]> Rows(string text, params object[] values)
        {
            var rows = new List<object[]>();
            using (var conn = new SqlConnection(DBDataContext.ConnectionString))
            using (var cmd = new SqlCommand(text, conn))
            {
                for (int i = 0; i < values.Length; i++) cmd.Parameters.AddWithValue("@p" + i, values[i]);
                conn.Open();
                using (var r = cmd.ExecuteReader())
                    while (r.Read()) { var row = new object[r.FieldCount]; r.GetValues(row); rows.Add(row); }
            }
            return rows;
        }

        internal static DBDataContext Db() { return new DBDataContext(DBDataContext.ConnectionString); }

        // Puts files on the SFTP server (folder "" = the login's top folder) for the run, then removes them.
        internal static void WithRemoteFiles(string folder, Dictionary<string, string> files, Action run)
        {
            using (var sftp = new SftpClient(SftpHost, SftpPort, SftpUser, SftpPassword))
            {
                sftp.Connect();
                // The folder is relative to the login's working directory, so "277" becomes that
                // directory plus "/277".
                string dir = folder == "" ? sftp.WorkingDirectory : sftp.WorkingDirectory + "/" + folder;
                foreach (var f in files) sftp.WriteAllText(dir + "/" + f.Key, f.Value);
                try { run(); }
                finally { foreach (var f in files.Keys) sftp.DeleteFile(dir + "/" + f); }
            }
        }
    }
}
