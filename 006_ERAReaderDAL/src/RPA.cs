/*
 * Reads and writes the database records for downloaded RPA files through stored procedures, and
 * logs steps with Logger.LogToDB. Login details come from one procedure, and a file's download is
 * tested and then recorded. Unread file info is returned as a DataSet, and InsertToGetFile stores
 * each file's contents and then calls UpdateRPAFileAsRead on it. Every method opens its own
 * SqlConnection from DBDataContext.ConnectionString, so the class holds no state and Dispose has
 * nothing to release. Failures are handled per method: one rethrows, some log, and some return
 * quietly.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.Data;
using ERAReader.BO;
using ERAReader.DAL.DataAccess;
using System.Data.OleDb;
using ERAReader.DAL.Interfaces;
using JalteTix;

namespace ERAReader.DAL
{
    /// <summary>
    /// Implements IRPA; the BO type of the same name is written with global:: so that it isn't
    /// resolved to this class.
    /// </summary>
    public class RPA : IRPA
    {
        public void Dispose()
        {
        }

        /// <summary>
        /// Logs at Info level with the local time, and the caller's login id tags the entry.
        /// </summary>
        public void LogFunctionflow(string logmsg, string opteliLoginId)
        {
            Logger.LogToDB(DBDataContext.ConnectionString, MessageType.Info, logmsg, SourceType.ERAReader, opteliLoginId, DateTime.Now, true);//Log methodflow            

        }

        /// <summary>
        /// Same as LogFunctionflow except that the caller picks the message type.
        /// </summary>
        public void LogErrorOrDebugg(string logmsg, string opteliLoginId, MessageType type)
        {
            Logger.LogToDB(DBDataContext.ConnectionString, type, logmsg, SourceType.ERAReader, opteliLoginId, DateTime.Now, true);//Log methodflow            

        }

        /// <summary>
        /// Fills one BO RPA from the procedure's result. If several rows come back, the loop
        /// overwrites the fields, so the last row's values are returned. NULL columns become empty
        /// strings, and on any exception the object is returned with whatever was set before it, or
        /// with its defaults.
        /// </summary>
        public global::ERAReader.BO.RPA GetRPALoginDetails()
        {
            global::ERAReader.BO.RPA objRPAlogin = new global::ERAReader.BO.RPA();
            SqlConnection cnn = new SqlConnection(DBDataContext.ConnectionString);
            try
            {
                SqlCommand cmd = cnn.CreateCommand();
                cmd.CommandType = CommandType.StoredProcedure;
                cmd.CommandText = "prc_GetRPASftpLoginDetails";

                cnn.Open();
                SqlDataReader dr = cmd.ExecuteReader();
                if (dr.HasRows)
                {
                    while (dr.Read())
                    {
                        objRPAlogin.HostURL = dr["VC_HostURL"] != DBNull.Value ? (dr["VC_HostURL"].ToString()) : "";
                        objRPAlogin.UserName = dr["VC_UserName"] != DBNull.Value ? (dr["VC_UserName"].ToString()) : "";
                        objRPAlogin.password = dr["VC_Password"] != DBNull.Value ? (dr["VC_Password"].ToString()) : "";
                        objRPAlogin.strCHouse = dr["VC_ClearingHouse"] != DBNull.Value ? (dr["VC_ClearingHouse"].ToString()) : "";
                    }
                }


            }
            catch
            {
            }
            finally
            {
                if (cnn != null)
                {
                    cnn.Close();
                }
            }

            return objRPAlogin;
        }
        /// <summary>
        /// True only when the procedure returns at least one row for this file name and clearing
        /// house; any exception is logged and rethrown to the caller.
        /// </summary>
        public bool Is_RPAFileDownloaded(global::ERAReader.BO.RPA obj)
        {
            bool retVal = false;
            try
            {
                using (SqlConnection con = new SqlConnection(DBDataContext.ConnectionString))
                {
                    SqlCommand cmd = new SqlCommand();
                    cmd.CommandType = CommandType.StoredProcedure;
                    cmd.CommandText = "dbo.prc_Is_RPAFile_Downloaded";
                    cmd.Parameters.AddWithValue("@FileName", obj.strFileName);
                    cmd.Parameters.AddWithValue("@CHouse", obj.strCHouse);
                    cmd.Connection = con;
                    con.Open();
                    retVal = cmd.ExecuteReader().HasRows;
                }
            }
            catch (Exception ex)
            {
                // After the log entry, throw; rethrows the same exception with its original stack
                // trace.
                LogFunctionflow("Exception On Is_RPAFileDownloaded " + ex.Message, obj.IxtavioLoginId);
                throw;
            }
            return retVal;
        }

        /// <summary>
        /// Records one downloaded file from the object's clearing house, type, name, path and login
        /// id. An exception is caught with no log, so the caller can't tell whether the row was
        /// written.
        /// </summary>
        public void InsertdownloadedRPAfileInfo(global::ERAReader.BO.RPA objRPA)
        {
            try
            {
                using (SqlConnection con = new SqlConnection(DBDataContext.ConnectionString))
                {
                    SqlCommand cmRPAFiles = con.CreateCommand();
                    cmRPAFiles.CommandType = CommandType.StoredProcedure;
                    cmRPAFiles.CommandText = "dbo.prc_I_RPAdownloadedFileInfo";
                    cmRPAFiles.Parameters.AddWithValue("@VC_CHouse", objRPA.strCHouse);
                    cmRPAFiles.Parameters.AddWithValue("@VC_FileType", objRPA.strFileType);
                    cmRPAFiles.Parameters.AddWithValue("@VC_FileName", objRPA.strFileName);
                    cmRPAFiles.Parameters.AddWithValue("@VC_Downloaded_Path", objRPA.strFilepath);
                    cmRPAFiles.Parameters.AddWithValue("@VC_DownloadedBy", objRPA.IxtavioLoginId);
                    con.Open();
                    cmRPAFiles.ExecuteNonQuery();
                }
            }
            catch (Exception)
            {

            }

        }

        /// <summary>
        /// Opening the connection sits outside the try, so a failure there reaches the caller. A
        /// failure in Fill is caught and leaves the DataSet empty or partly filled.
        /// </summary>
        public DataSet GetRPA_UnreadERA_FileInfo()
        {
            DataSet ds = new DataSet();
            using (SqlConnection cnn = new SqlConnection(DBDataContext.ConnectionString))
            {
                SqlCommand cmd = cnn.CreateCommand();
                cmd.CommandType = CommandType.StoredProcedure;
                cmd.CommandText = "prc_GetRPA_UnreadERA_FileInfo";
                cnn.Open();
                try
                {
                    SqlDataAdapter da = new SqlDataAdapter(cmd);
                    da.Fill(ds);
                }
                catch (Exception)
                {

                }
                finally
                {
                    if (cnn != null)
                    {
                        cnn.Close();
                    }
                }
            }

            return ds;
        }

        /// <summary>
        /// One connection, opened before the try, serves every insert; if opening fails, the
        /// exception reaches the caller.
        /// </summary>
        public void InsertToGetFile(List<global::ERAReader.BO.RPA> lstobj)
        {
            SqlConnection cnn = new SqlConnection(DBDataContext.ConnectionString);
            cnn.Open();
            SqlCommand cmd = null;
            SqlParameter sp = null;
            try
            {
                // No transaction spans the loop, and an insert exception stops it. For example,
                // with three files and a failure on the second, the first stays inserted and
                // marked read, the rest are skipped, and one log entry is written under an empty
                // login id.
                foreach (global::ERAReader.BO.RPA oGetFile in lstobj)
                {

                    cmd = cnn.CreateCommand();
                    cmd.CommandType = CommandType.StoredProcedure;
                    cmd.CommandText = "prc_InsertEDIResponses";
                    sp = new SqlParameter();
                    sp.ParameterName = "@VC_Emdeon_Response";
                    sp.DbType = DbType.String;
                    sp.Value = oGetFile.ReadFile_Content;
                    cmd.Parameters.Add(sp);

                    sp = new SqlParameter();
                    sp.ParameterName = "@VC_File_Name";
                    sp.DbType = DbType.String;
                    sp.Value = oGetFile.strFileName;
                    cmd.Parameters.Add(sp);

                    sp = new SqlParameter();
                    sp.ParameterName = "@VC_ReceivedBy";
                    sp.DbType = DbType.String;
                    // Every stored response gets the same fixed receiver name and an unread
                    // status.
                    sp.Value = "Opteli";
                    cmd.Parameters.Add(sp);

                    sp = new SqlParameter();
                    sp.ParameterName = "@B_Read_Status";
                    sp.DbType = DbType.Boolean;
                    sp.Value = false;
                    cmd.Parameters.Add(sp);

                    sp = new SqlParameter();
                    sp.ParameterName = "@CHOUSE";
                    sp.DbType = DbType.String;
                    sp.Value = oGetFile.strCHouse;
                    cmd.Parameters.Add(sp);

                    cmd.ExecuteNonQuery();
                    cmd.Dispose();
                    LogFunctionflow("STRATS : Calling UpdateRPAFileAsRead ", oGetFile.IxtavioLoginId);
                    // Runs after the insert, so a file is marked read only once its contents are
                    // stored. The mark uses a separate connection and logs its own failures, so
                    // those failures don't stop the loop.
                    UpdateRPAFileAsRead(oGetFile);
                }
            }
            catch (Exception ex) { LogFunctionflow("Exception On InsertToGetFile " + ex.Message, ""); }
            finally
            {
                if (cnn != null)
                {
                    cnn.Close();
                }
            }
        }

        /// <summary>
        /// Marks one file read by its N_FileId and login id; exceptions are logged and not
        /// rethrown.
        /// </summary>
        public void UpdateRPAFileAsRead(global::ERAReader.BO.RPA objRPA)
        {
            try
            {
                using (SqlConnection con = new SqlConnection(DBDataContext.ConnectionString))
                {
                    SqlCommand cmRPAFiles = con.CreateCommand();
                    cmRPAFiles.CommandType = CommandType.StoredProcedure;
                    cmRPAFiles.CommandText = "dbo.prc_U_RPAdownloadedAsRead";
                    cmRPAFiles.Parameters.Add("@FileN_ID", SqlDbType.Decimal).Value = objRPA.N_FileId;
                    cmRPAFiles.Parameters.Add("@OpteliUserID", SqlDbType.VarChar, 50).Value = objRPA.IxtavioLoginId;
                    con.Open();
                    cmRPAFiles.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                LogFunctionflow("Exception On UpdateRPAFileAsRead " + ex.Message, objRPA.IxtavioLoginId);
            }
        }
    }
}
