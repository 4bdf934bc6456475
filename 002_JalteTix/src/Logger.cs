/*
 * Records one message row through the stored procedure prc_LogMessage and returns the new row's
 * ID, read back from its @LogID output parameter. The two overloads send the same six inputs: the
 * first hands them to SqlHelper.ExecuteNonQuery, while the second builds its own connection and
 * command. Both catch every exception and return 0, so a failed write never reaches the caller.
 */
using System;
using Logger.DAL;
using System.Data.SqlClient;
using System.Data;

namespace JalteTix
{
    public class Logger
    {  

        public static int LogToDB(String connstr,MessageType Type, String Description, SourceType src,String User , DateTime CreationDate, bool Status)
        {
            try
            {
                SqlParameter param1 = new SqlParameter("@LogID", SqlDbType.Int);
                // Marked as output so the procedure can hand back the new ID, which is only
                // readable after the call returns.
                param1.Direction = ParameterDirection.Output;

                SqlHelper.ExecuteNonQuery(connstr, "prc_LogMessage",
            new SqlParameter("@type", Type.ToString()),
            new SqlParameter("@description", Description),
            new SqlParameter("@source", src.ToString()),
            new SqlParameter("@user", User),
            new SqlParameter("@sdtcreatedon", CreationDate),
            new SqlParameter("@status", Status),
            param1);

                return Convert.ToInt32(param1.Value);

            }
            catch (Exception)
            {
                // Any failure, such as a bad connection string or a procedure error, yields 0, so
                // callers cannot tell a failure apart from an ID of 0.
                return 0;
            }
        }

        public static int LogToDB(String connstr, MessageType Type, String Description, SourceType src, String User, DateTime CreationDate, bool Status,int idreq)
        {
            // Starts at 0 so the catch returns 0 when anything fails before the ID is read.
            int nr = 0;
            SqlConnection conn = new SqlConnection(connstr);
            try
            {
                SqlCommand cmd = conn.CreateCommand();
                // With StoredProcedure, CommandText is taken as a procedure name and the
                // parameters bind by name.
                cmd.CommandType = CommandType.StoredProcedure;

                SqlParameter param0 = cmd.Parameters.Add("@type", SqlDbType.VarChar);
                param0.Direction = ParameterDirection.Input;
                param0.Value = Type.ToString();

                SqlParameter param1 = cmd.Parameters.Add("@description", SqlDbType.VarChar);
                param1.Direction = ParameterDirection.Input;
                param1.Value =Description;

                SqlParameter param2 = cmd.Parameters.Add("@source", SqlDbType.VarChar);
                param2.Direction = ParameterDirection.Input;
                param2.Value = src.ToString();

                SqlParameter param3 = cmd.Parameters.Add("@user", SqlDbType.VarChar);
                param3.Direction = ParameterDirection.Input;
                param3.Value = User;

                SqlParameter param4 = cmd.Parameters.Add("@sdtcreatedon", SqlDbType.DateTime);
                param4.Direction = ParameterDirection.Input;
                param4.Value = CreationDate;

                SqlParameter param5 = cmd.Parameters.Add("@status", SqlDbType.Bit);
                param5.Direction = ParameterDirection.Input;
                param5.Value = Status;

                SqlParameter param6 = cmd.Parameters.Add("@LogID", SqlDbType.Int);
                param6.Direction = ParameterDirection.Output;

                cmd.CommandText = "prc_LogMessage";
                conn.Open();
                cmd.ExecuteNonQuery();
                // A direct cast, so a DBNull output throws InvalidCastException, which the catch
                // turns into a return of 0.
                nr = (int)param6.Value;

                return nr;
                
            }
            catch (Exception)
            {
                return nr;
            }
            finally
            {
                // Runs after both the return and the catch, so the connection is closed on success
                // and on failure.
                if (conn != null)
                    conn.Close();
            }
        }
    }
}
