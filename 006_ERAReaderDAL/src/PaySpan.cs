/*
 * Handles bookkeeping for downloaded ERA files. It reads per-client login and clearing-house
 * settings, checks whether a file is already recorded, records new downloads, lists downloaded
 * files not yet read, and stores read file content as EDI responses before marking each file read.
 * Every method opens its own connection from DBDataContext.ConnectionString except
 * InsertToGetFile, which shares one across its loop. The class holds no state, so Dispose has
 * nothing to release. Most methods swallow database errors and return an empty or false result;
 * the two that store content and mark files read log the message instead.
 */
using ERAReader.BO;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;
using JalteTix;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Linq;

namespace ERAReader.DAL
{
    public class PaySpan : IPaySpan, IDisposable
    {
        /// <summary>
        /// function to Dispose
        /// </summary>
        public void Dispose()
        {
        }

        /// <summary>
        /// Writes a function-flow entry to the database log with source ERA, the given login ID and
        /// the current local time.
        /// </summary>
        public void LogFunctionflow(string logmsg, string opteliLoginId)
        {
            Logger.LogToDB(DBDataContext.ConnectionString, MessageType.FuncFlow, logmsg, SourceType.ERA, opteliLoginId, DateTime.Now, true);
        }

        /// <summary>
        /// Works like LogFunctionflow, but the caller picks the message type, for example an error
        /// or a debug entry.
        /// </summary>
        public void LogErrorOrDebugg(string logmsg, string opteliLoginId, MessageType type)
        {
            Logger.LogToDB(DBDataContext.ConnectionString, type, logmsg, SourceType.ERA, opteliLoginId, DateTime.Now, true);
        }

        //Get Opteli-paySpan mapping details
        public List<BO.PaySpan> GetPaySpanLoginDetails()
        {
            // Each row of the settings procedure becomes one object holding client ID, host URL,
            // user name, password, client code and clearing house. Null columns become 0 or an
            // empty string. Any exception is swallowed, so a failure part-way returns the rows
            // read so far, possibly none.
            List<BO.PaySpan> lstobj = new List<BO.PaySpan>();
            using (SqlConnection myConnection = new SqlConnection(DBDataContext.ConnectionString))
            {
                try
                {
                    SqlCommand myCommand = myConnection.CreateCommand();
                    myCommand.CommandType = System.Data.CommandType.StoredProcedure;
                    myCommand.CommandText = "prc_GetPaySpanSftpLoginDetails";
                    myConnection.Open();
                    SqlDataReader myData = myCommand.ExecuteReader();
                    if (myData.HasRows)
                    {
                        while (myData.Read())
                        {
                            BO.PaySpan objpaySpan = new BO.PaySpan();

                            objpaySpan.ClientID = myData["N_ClientIDF"] != DBNull.Value ? Convert.ToDecimal(myData["N_ClientIDF"]) : 0;
                            objpaySpan.HostURL = myData["VC_HostURL"] != DBNull.Value ? myData["VC_HostURL"].ToString() : "";
                            objpaySpan.UserName = myData["VC_UserName"] != DBNull.Value ? myData["VC_UserName"].ToString() : "";
                            objpaySpan.password = myData["VC_Password"] != DBNull.Value ? myData["VC_Password"].ToString() : "";
                            objpaySpan.AXClientCode = myData["ClientCode"] != DBNull.Value ? myData["ClientCode"].ToString() : "";
                            objpaySpan.strCHouse = myData["VC_ClearingHouse"] != DBNull.Value ? myData["VC_ClearingHouse"].ToString() : "";
                            lstobj.Add(objpaySpan);
                           
                        }

                    }

                }
                catch (Exception)
                {
                }
                finally
                {
                    if (myConnection != null)
                    {
                        myConnection.Close();
                    }
                }
            }
            return lstobj;

        }

        //Check if file has already been downloaded.
        public bool Is_PaySpanFile_Downloaded(BO.PaySpan ObjPS)
        {
            // Returns true when the procedure yields any row for this file name, clearing house
            // and client. Any error, including a failed connection, is swallowed and yields false,
            // so an error looks the same as a file not yet downloaded.
            bool blnVal = false;

            try
            {
                using (SqlConnection conn = new SqlConnection(DBDataContext.ConnectionString))
                {
                    SqlCommand myCommand = new SqlCommand();
                    myCommand.CommandType = CommandType.StoredProcedure;
                    myCommand.CommandText = "dbo.Is_PaySpan_File_Downloaded";
                    myCommand.Parameters.AddWithValue("@FileName", ObjPS.strFileName);
                    myCommand.Parameters.AddWithValue("@CHouse", ObjPS.strCHouse);
                    myCommand.Parameters.Add("@ClientID", System.Data.SqlDbType.Decimal).Value = ObjPS.ClientID;
                    myCommand.Connection = conn;
                    conn.Open();
                    // Only the presence of a row matters; no column of the result is read.
                    blnVal = myCommand.ExecuteReader().HasRows;
                }
            }
            catch { }

            return blnVal;
        }

        //Insert file details into db, after a file has been downloaded.
        public void InsertdownloadedpayspanfileInfo(BO.PaySpan objPayspan)
        {
            // Records one downloaded file: clearing house, file type, file name, local path, the
            // downloading login and the client. Errors are swallowed without logging, so the
            // caller cannot tell whether the row was written.
            try
            {
                using (SqlConnection myConnection = new SqlConnection(DBDataContext.ConnectionString))
                {
                    SqlCommand myCommand = myConnection.CreateCommand();
                    myCommand.CommandType = System.Data.CommandType.StoredProcedure;
                    myCommand.CommandText = "dbo.prc_I_PaySpandownloadedFileInfo";
                    myCommand.Parameters.AddWithValue("@VC_CHouse", objPayspan.strCHouse);
                    myCommand.Parameters.AddWithValue("@VC_FileType", objPayspan.strFileType);
                    myCommand.Parameters.AddWithValue("@VC_FileName", objPayspan.strFileName);
                    myCommand.Parameters.AddWithValue("@VC_Downloaded_Path", objPayspan.strFilepath);
                    myCommand.Parameters.AddWithValue("@VC_DownloadedBy", objPayspan.IxtavioLoginId);
                    myCommand.Parameters.Add("@ClientID", System.Data.SqlDbType.Decimal).Value = objPayspan.ClientID;
                    myConnection.Open();
                    myCommand.ExecuteNonQuery();
                }
            }
            catch (Exception)
            {
            }
        }

        //Get File details from database, check files where read status is 0(false) i.e, files which are downloaded, but hasn't been processed/read.
        public DataSet GetPaySpan_UnreadERA_FileInfo()
        {
            // Returns whatever tables the unread-file procedure produces. A query error leaves the
            // DataSet empty. conn.Open sits outside the try, so a connection failure does reach
            // the caller.
            DataSet ds = new DataSet();
            using (SqlConnection conn = new SqlConnection(DBDataContext.ConnectionString))
            {
                SqlCommand myCommand = conn.CreateCommand();
                myCommand.CommandType = System.Data.CommandType.StoredProcedure;
                myCommand.CommandText = "prc_GetPaySpan_UnreadERA_FileInfo";
                conn.Open();
                try
                {
                    SqlDataAdapter dAdapter = new SqlDataAdapter(myCommand);
                    dAdapter.Fill(ds);
                }
                catch (Exception)
                {

                }
                finally
                {
                    if (conn != null)
                    {
                        conn.Close();
                    }
                }
            }
            return ds;
        }

        //Insert the processed/read file response in database.
        public void InsertToGetFile(List<BO.PaySpan> lstobj)
        {
            // One connection is opened up front and reused for every file's insert. Only the
            // mark-as-read step opens connections of its own.
            SqlConnection con = new SqlConnection(DBDataContext.ConnectionString); //open connection
            con.Open();
            SqlCommand myCommand = null;
            SqlParameter p = null;
            try
            {
                // For each file the content is stored first and only then is the file marked read,
                // so a failed insert leaves it unread. The first exception ends the loop: files
                // after it are neither stored nor marked, and only the exception message is
                // logged.
                foreach (var objPaySpanresponse_file in lstobj)
                {
                    myCommand = con.CreateCommand();
                    myCommand.CommandType = System.Data.CommandType.StoredProcedure;
                    myCommand.CommandText = "prc_InsertEDIResponses";
                    p = new SqlParameter();
                    p.ParameterName = "@VC_Emdeon_Response";
                    p.DbType = System.Data.DbType.String;
                    p.Value = objPaySpanresponse_file.ReadFile_Content;
                    myCommand.Parameters.Add(p);
                    p = new SqlParameter();
                    p.ParameterName = "@VC_File_Name";
                    p.DbType = System.Data.DbType.String;
                    p.Value = objPaySpanresponse_file.strFileName;
                    myCommand.Parameters.Add(p);
                    p = new SqlParameter();
                    p.ParameterName = "@VC_ReceivedBy";
                    p.DbType = System.Data.DbType.String;
                    // The received-by value is a fixed literal, and every stored response starts
                    // with its read status set to false.
                    p.Value = "Opteli";
                    myCommand.Parameters.Add(p);
                    p = new SqlParameter();
                    p.ParameterName = "@B_Read_Status";
                    p.DbType = System.Data.DbType.Boolean;
                    p.Value = false;
                    myCommand.Parameters.Add(p);
                    p = new SqlParameter();
                    p.ParameterName = "@CHOUSE";
                    p.DbType = System.Data.DbType.String;
                    p.Value = objPaySpanresponse_file.strCHouse;
                    myCommand.Parameters.Add(p);

                    myCommand.ExecuteNonQuery();
                    // Each command is disposed before the next iteration creates a new one on the
                    // same open connection.
                    myCommand.Dispose();
                    LogFunctionflow("STRATS : Calling UpdatePaySpanFileAsRead ", objPaySpanresponse_file.IxtavioLoginId);
                    // Its own errors are logged inside it and not rethrown, so a failed mark does
                    // not stop the loop.
                    UpdatePaySpanFileAsRead(objPaySpanresponse_file);
                }

            }
            catch (Exception ex)
            {
                // The failing item is out of scope here, so the entry is logged with an empty
                // login ID.
                LogFunctionflow("Exception On InsertToGetFile " + ex.Message, "" );
            }
            finally
            {
                if (con !=null)
                {
                    con.Close();
                }
            }
        }

        //Update downloaded file as read.
        public void UpdatePaySpanFileAsRead(BO.PaySpan objPayspan)
        {
            // Marks one file as read by its N_FileId for the given client, sending the login as
            // VarChar(50). Exceptions are logged under that login rather than thrown, so the
            // caller continues either way.
            try
            {
                using (SqlConnection myConnection = new SqlConnection(DBDataContext.ConnectionString))
                {
                    SqlCommand myCommand = myConnection.CreateCommand();
                    myCommand.CommandType = System.Data.CommandType.StoredProcedure;
                    myCommand.CommandText = "dbo.prc_U_PaySpandownloadedAsRead";
                    myCommand.Parameters.Add("@FileN_ID", System.Data.SqlDbType.Decimal).Value = objPayspan.N_FileId;
                    myCommand.Parameters.Add("@OpteliUserID", System.Data.SqlDbType.VarChar, 50).Value = objPayspan.IxtavioLoginId;
                    myCommand.Parameters.Add("@ClientID", System.Data.SqlDbType.Decimal).Value = objPayspan.ClientID;
                    myConnection.Open();
                    myCommand.ExecuteNonQuery();
                }
            }
            catch(Exception ex)
            {
                LogFunctionflow("Exception On UpdatePaySpanFileAsRead " + ex.Message, objPayspan.IxtavioLoginId);
            }
        }
    }
}
