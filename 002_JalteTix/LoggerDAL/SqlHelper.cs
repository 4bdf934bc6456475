using System.Data;
using System.Data.SqlClient;

namespace Logger.DAL
{
    /// <summary>Runs stored procedures for the logger.</summary>
    public static class SqlHelper
    {
        /// <summary>
        /// Runs the stored procedure with the given parameters attached, so that output
        /// parameters can be read back by the caller; returns the rows affected.
        /// </summary>
        public static int ExecuteNonQuery(string connectionString, string spName, params SqlParameter[] commandParameters)
        {
            using (SqlConnection connection = new SqlConnection(connectionString))
            using (SqlCommand command = new SqlCommand(spName, connection))
            {
                command.CommandType = CommandType.StoredProcedure;
                if (commandParameters != null)
                    command.Parameters.AddRange(commandParameters);
                connection.Open();
                int rows = command.ExecuteNonQuery();
                command.Parameters.Clear();
                return rows;
            }
        }
    }
}
