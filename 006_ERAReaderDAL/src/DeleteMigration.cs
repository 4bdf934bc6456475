/*
 * Runs the stored procedures behind client deletion: listing clients, deleting one client's data,
 * recording a client as queued for deletion, reading those records back and storing per-client
 * errors. Each method builds its own SqlConnection from DBDataContext.ConnectionString, copies
 * fields of a DeleteMigartion object into typed input parameters, runs one procedure and closes
 * the connection in a finally block. The class has no fields, so calls share no state and can run
 * in any order. The two read methods return a DataSet filled by SqlDataAdapter. Only DeleteClients
 * and InsertDeletedClients write a failure to the database log through Logger.LogToDB before
 * rethrowing.
 */
using System;
using System.Collections.Generic;
using ERAReader.DAL.Interfaces;
using System.Data.SqlClient;
using ERAReader.DAL.DataAccess;
using ERAReader.BO;
using System.Data;
using JalteTix;

namespace ERAReader.DAL
{
    /// <summary>
    /// Has no fields and no per-instance state, so one instance can be reused for any number of
    /// calls.
    /// </summary>
    public class DeleteMigration : IDeleteMigration, IDisposable
    {
       
        /// <summary>
        /// Runs prc_GetClientsList with no parameters and returns every result set it produces as
        /// tables of a new DataSet; on failure the exception propagates and nothing is returned.
        /// </summary>
        public DataSet GetClientList() 
        {
            SqlConnection objConn = new SqlConnection(DBDataContext.ConnectionString);
            SqlCommand objCmd = objConn.CreateCommand();
            DataSet ds = new DataSet();
            try
            {
                objCmd.CommandType = CommandType.StoredProcedure;
                objCmd.CommandText = "prc_GetClientsList";
                objConn.Open();
                objCmd.ExecuteNonQuery();
                // The adapter reuses the connection opened above and leaves it open after Fill,
                // which is why the finally block must close it.
                SqlDataAdapter da = new SqlDataAdapter(objCmd);
                da.Fill(ds); 
            }
            catch (Exception ex)
            {
                throw ex;
            }
            finally
            {
                // Closing here runs on both success and failure, so a thrown exception does not
                // leave the connection open.
                if (objConn != null)
                    objConn.Close();
            }
            return ds;
        }

        /// <summary>
        /// Deletes one client's data through prc_DeleteMigration_Client, keyed by obj.ClientID,
        /// with obj.DeletedDate and obj.IsPartial passed through unchanged; nothing is read back.
        /// </summary>
        public void DeleteClients(DeleteMigartion obj) 
        {
            SqlConnection objConn = new SqlConnection(DBDataContext.ConnectionString);
            SqlCommand objCmd = objConn.CreateCommand();
            try
            {
                objCmd.CommandType = CommandType.StoredProcedure;
                SqlParameter parameterClientId = objCmd.Parameters.Add("@ClientId", SqlDbType.Int);
                parameterClientId.Direction = ParameterDirection.Input;
                parameterClientId.Value = obj.ClientID;

                SqlParameter parameterDeleteDate = objCmd.Parameters.Add("@DeletionDate", SqlDbType.DateTime);
                parameterDeleteDate.Direction = ParameterDirection.Input;
                parameterDeleteDate.Value = obj.DeletedDate;

                SqlParameter parameterIsPartial = objCmd.Parameters.Add("@IsPartial", SqlDbType.Bit);
                parameterIsPartial.Direction = ParameterDirection.Input;
                parameterIsPartial.Value = obj.IsPartial;

                objCmd.CommandText = "prc_DeleteMigration_Client";

                // A timeout of 0 removes the limit, so a long-running deletion is not cut off by
                // the default command timeout.
                objCmd.CommandTimeout = 0; 
                objConn.Open();
                objCmd.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                // Builds one flat message from the exception's source, text and stack trace for
                // the database log.
                string msg = "Error in : " + ex.Source + " ; Description : " + ex.Message;
                msg = msg + " Stack Trace : " + ex.StackTrace.ToString();
                // The logged timestamp is local time shifted forward by 570 minutes, so an error
                // raised at 10:00 is logged as 19:30; the exception is still rethrown afterwards
                // so the caller sees the failure.
                Logger.LogToDB(DBDataContext.ConnectionString, MessageType.Error, msg, SourceType.BussinessComponent, "", DateTime.Now.AddMinutes(570d), true);
                throw ex;
            }
            finally
            {
                if (objConn != null)
                    objConn.Close();
            }
        }


        /// <summary>
        /// Adds a client row through prc_InsertDeletedClients using obj's id, code, user code and
        /// date, with the IsDeleted flag always sent as false whatever obj holds.
        /// </summary>
        public void InsertDeletedClients(DeleteMigartion obj) 
        {
            SqlConnection objConn = new SqlConnection(DBDataContext.ConnectionString);
            SqlCommand objCmd = objConn.CreateCommand();
            DataSet ds = new DataSet();
           
            try
            {
                objCmd.CommandType = CommandType.StoredProcedure;
                objCmd.CommandText = "prc_InsertDeletedClients";

                SqlParameter parameterClientId = objCmd.Parameters.Add("@prmClientID", SqlDbType.Int);
                parameterClientId.Direction = ParameterDirection.Input;
                parameterClientId.Value = obj.ClientID;

                SqlParameter parameterClientCode = objCmd.Parameters.Add("@prmClientCode", SqlDbType.VarChar);
                parameterClientCode.Direction = ParameterDirection.Input;
                parameterClientCode.Value = obj.clientCode;

                SqlParameter parameterIsDeleted = objCmd.Parameters.Add("@prmIsDeleted", SqlDbType.Bit);
                parameterIsDeleted.Direction = ParameterDirection.Input;
                parameterIsDeleted.Value = false;

                SqlParameter parameterDeletedBy = objCmd.Parameters.Add("@prmDeletedBy", SqlDbType.VarChar);
                parameterDeletedBy.Direction = ParameterDirection.Input;
                parameterDeletedBy.Value = obj.userCode;

                SqlParameter parameterDeleteDate = objCmd.Parameters.Add("@DeletionDate", SqlDbType.DateTime);
                parameterDeleteDate.Direction = ParameterDirection.Input;
                parameterDeleteDate.Value = obj.DeletedDate;

                objConn.Open();
                // Setting the timeout after Open is fine because it only takes effect when the
                // command executes.
                objCmd.CommandTimeout = 0;
                objCmd.ExecuteNonQuery();
            }
            catch (Exception ex)
            {
                string msg = "Error in : " + ex.Source + " ; Description : " + ex.Message;
                msg = msg + " Stack Trace : " + ex.StackTrace.ToString();
                Logger.LogToDB(DBDataContext.ConnectionString, MessageType.Error, msg, SourceType.BussinessComponent, "", DateTime.Now.AddMinutes(570d), true);
                throw ex;
            }
            finally
            {
                if (objConn != null)
                    objConn.Close();
            }
        }

        /// <summary>
        /// Returns the rows from prc_GetDeletedClients matching obj.DeletedDate and
        /// obj.isReadyForDeletion, filled the same way as GetClientList.
        /// </summary>
        public DataSet GetDeletedClientList(DeleteMigartion obj)
        {
            SqlConnection objConn = new SqlConnection(DBDataContext.ConnectionString);
            SqlCommand objCmd = objConn.CreateCommand();
            DataSet ds = new DataSet();
            try
            {
                objCmd.CommandType = CommandType.StoredProcedure;

                // SqlDbType.Date sends only the date part, so any time of day in obj.DeletedDate
                // is dropped here, unlike the DateTime parameters in the other methods.
                SqlParameter parameterDeleteDate = objCmd.Parameters.Add("@prmDeletedDate", SqlDbType.Date);
                parameterDeleteDate.Direction = ParameterDirection.Input;
                parameterDeleteDate.Value = obj.DeletedDate;

                SqlParameter parameterIsReadyToDelete = objCmd.Parameters.Add("@IsReadyForDeletion", SqlDbType.Bit);
                parameterIsReadyToDelete.Direction = ParameterDirection.Input;
                parameterIsReadyToDelete.Value = obj.isReadyForDeletion;


                objCmd.CommandText = "prc_GetDeletedClients";
                objConn.Open();                    
                objCmd.ExecuteNonQuery();
                SqlDataAdapter da = new SqlDataAdapter(objCmd);
                da.Fill(ds); 
            }
            catch (Exception ex)
            {
                throw ex;
            }
            finally
            {
                if (objConn != null)
                    objConn.Close();
            }
            return ds;
        }

        /// <summary>
        /// Stores a per-client error message through prc_InsertError together with the client's id,
        /// code, date, user code and obj.isInsert. Unlike DeleteClients, a failure here is rethrown
        /// without writing to the database log.
        /// </summary>
        public void LogError(DeleteMigartion obj)
        {
            SqlConnection objConn = new SqlConnection(DBDataContext.ConnectionString);
            SqlCommand objCmd = objConn.CreateCommand();
            DataSet ds = new DataSet();

            try
            {
                objCmd.CommandType = CommandType.StoredProcedure;
                objCmd.CommandText = "prc_InsertError";

                SqlParameter parameterClientId = objCmd.Parameters.Add("@prmClientID", SqlDbType.Int);
                parameterClientId.Direction = ParameterDirection.Input;
                parameterClientId.Value = obj.ClientID;

                SqlParameter parameterDeleteDate = objCmd.Parameters.Add("@deletedDate", SqlDbType.DateTime);
                parameterDeleteDate.Direction = ParameterDirection.Input;
                parameterDeleteDate.Value = obj.DeletedDate;

                SqlParameter parameterErrorMsg = objCmd.Parameters.Add("@errMsg", SqlDbType.VarChar);
                parameterErrorMsg.Direction = ParameterDirection.Input;
                parameterErrorMsg.Value = obj.errMsg;

                SqlParameter parameterIsInsert = objCmd.Parameters.Add("@isInsert", SqlDbType.Bit);
                parameterIsInsert.Direction = ParameterDirection.Input;
                parameterIsInsert.Value = obj.isInsert;
  
                SqlParameter parameterClientCode = objCmd.Parameters.Add("@prmClientCode", SqlDbType.VarChar);
                parameterClientCode.Direction = ParameterDirection.Input;
                parameterClientCode.Value = obj.clientCode;

                SqlParameter parameterDeletedBy = objCmd.Parameters.Add("@prmDeletedBy", SqlDbType.VarChar);
                parameterDeletedBy.Direction = ParameterDirection.Input;
                parameterDeletedBy.Value = obj.userCode;

                // No CommandTimeout is set, so the provider's default limit applies to this call.
                objConn.Open();                    
                objCmd.ExecuteNonQuery();
               
            }
            catch (Exception ex)
            {
                throw ex;
            }
            finally
            {
                if (objConn != null)
                    objConn.Close();
            }
        }



        /// <summary>
        /// Left empty because every method opens and closes its own connection, so there is nothing
        /// held between calls to release.
        /// </summary>
        public void Dispose()
        {
        }
    }
}
