/*
 * Reads and writes rows about 837 claim submissions and the response files received for them.
 * Single records and segregated responses are read with LINQ to SQL queries on the shared
 * _dataContext. Pending response files come from one stored procedure through ADO.NET, filled into
 * a DataTable and projected row by row into ClaimInfo. Three readers call that same procedure and
 * differ only in the @Type value they send. Segregated parts of a response are inserted one row
 * per list item over a connection opened for the call, and the non-ERA save also marks each source
 * response read through UpdateResponseAsRead.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data.SqlClient;
using System.Data;
using System.Data.Linq;
using ERAReader.BO;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;

namespace ERAReader.DAL
{
    public partial class Claim : IClaim837, IDisposable
    {
        /// <summary>
        /// Returns null when no claim has this id, since FirstOrDefault runs on the projected list.
        /// If the query throws, the error reaches the caller.
        /// </summary>
        public ClaimInfo Get837ById(decimal Claim837Id)
        {
            // This instance is always replaced by the query result before the method returns, so
            // it never reaches the caller.
            ClaimInfo claimToReturn = new ClaimInfo();

            // Builds a query only; nothing is sent to the database until ToList runs it.
            var tbl = _dataContext.tbl_Emdeon_837_Claims.Where(a => a.N_837Cl_Id.Equals(Claim837Id));

            var q = from a in tbl
                    select new ClaimInfo
                    {
                        // The control numbers and submission date are read through .Value on their
                        // columns, so they are expected to hold values for the matched row.
                        // Claim_Status comes from B_Status, the same column that
                        // Update837RequestAsRead sets to true.
                        N_837RequestId = a.N_837Cl_Id,
                        ISA_Ctrl_Num = Convert.ToDecimal(a.N_ISA_Ctrl_Num.Value),
                        GS_Ctrl_Num = Convert.ToDecimal(a.N_GS_Ctrl_Num.Value),
                        VC_837 = a.VC_837,
                        Submission_Date = Convert.ToDateTime(a.SDT_Submission_Date.Value),
                        SubmittedBy = a.VC_SubmittedBy,
                        Emdeon_Tracking_Num = a.VC_Emdeon_Tracking_Num,
                        Claim_Status = Convert.ToBoolean(a.B_Status)
                    };
            try
            {
                // ToList runs the query and materializes every match. If several rows shared this
                // id, only the first would be returned and no error would be raised.
                claimToReturn = q.ToList().FirstOrDefault();
                return claimToReturn;
            }
            catch
            {
                // A bare throw rethrows the same exception and keeps its original stack trace.
                throw;
            }
        }
        public IList<ClaimInfo> GetPendingEmdeonResponseFiles()
        {
            List<ClaimInfo> lstResponses = new List<ClaimInfo>();
            // The connection is never opened here; SqlDataAdapter.Fill opens a closed connection
            // itself and closes it again when it finishes.
            SqlConnection sqlCon = new SqlConnection(DBDataContext.ConnectionString);
            SqlCommand sqlCmd = new SqlCommand();
            sqlCmd.CommandText = "prc_GetPendingEmdeonResponseFiles";
            sqlCmd.CommandType = System.Data.CommandType.StoredProcedure;
            // @Type is sent as VarChar, and the procedure picks which pending files to return from
            // it.
            sqlCmd.Parameters.Add("@Type", SqlDbType.VarChar).Value = "";
            sqlCmd.Connection = sqlCon;
            DataTable dtResponse = new DataTable();

            SqlDataAdapter sda = new SqlDataAdapter(sqlCmd);
            // When the procedure returns no rows, the table stays empty and the method returns an
            // empty list, not null.
            sda.Fill(dtResponse);
            // Direct casts throw on DBNull. One row with a null column drops the whole result
            // and the error reaches the caller.
            lstResponses = (from r in dtResponse.AsEnumerable()
                            select new ClaimInfo()
                                           {
                                               // Column names must match what the procedure
                                               // returns. A renamed column throws here and the
                                               // error reaches the caller.
                                               N_GetFile_Response_Id = (decimal)r["N_Response_Id"],
                                               Emdeon_Response = (string)r["VC_Emdeon_Response"],
                                               File_Name = (string)r["VC_File_Name"],
                                               Received_On = (DateTime)r["SDT_Received_On"],
                                               ReceivedBy = (string)r["VC_ReceivedBy"],
                                               Response_Read_Status = (bool)r["B_Read_Status"]

                                           }).ToList<ClaimInfo>();
            return lstResponses;
           
        }
        public IList<ClaimInfo> GetPendingEmdeonNonERAResponseFiles()
        {
            List<ClaimInfo> lstResponses = new List<ClaimInfo>();
            SqlConnection sqlCon = new SqlConnection(DBDataContext.ConnectionString);
            SqlCommand sqlCmd = new SqlCommand();
            sqlCmd.CommandText = "prc_GetPendingEmdeonResponseFiles";
            sqlCmd.CommandType = System.Data.CommandType.StoredProcedure;
            sqlCmd.Parameters.Add("@Type", SqlDbType.VarChar).Value = "NONERA";
            sqlCmd.Connection = sqlCon;
            DataTable dtResponse = new DataTable();

            SqlDataAdapter sda = new SqlDataAdapter(sqlCmd);
            sda.Fill(dtResponse);
            // Direct casts, as in the other readers, so a DBNull in any mapped column throws and
            // no rows are returned.
            lstResponses = (from r in dtResponse.AsEnumerable()
                            select new ClaimInfo()
                            {
                                N_GetFile_Response_Id = (decimal)r["N_Response_Id"],
                                Emdeon_Response = (string)r["VC_Emdeon_Response"],
                                File_Name = (string)r["VC_File_Name"],
                                Received_On = (DateTime)r["SDT_Received_On"],
                                ReceivedBy = (string)r["VC_ReceivedBy"],
                                Response_Read_Status = (bool)r["B_Read_Status"]

                            }).ToList<ClaimInfo>();
            return lstResponses;

        }
        public List<ClaimInfo> GetPendingERAFiles()
        {
            List<ClaimInfo> lstERAResponses = new List<ClaimInfo>();
            SqlConnection sqlCon = new SqlConnection(DBDataContext.ConnectionString);
            SqlCommand sqlCmd = new SqlCommand();
            sqlCmd.CommandText = "prc_GetPendingEmdeonResponseFiles";
            sqlCmd.CommandType = System.Data.CommandType.StoredProcedure;
            sqlCmd.Parameters.Add("@Type", SqlDbType.VarChar).Value = "ERA";
            sqlCmd.Connection = sqlCon;
            DataTable dtResponse = new DataTable();
            SqlDataAdapter sda = new SqlDataAdapter(sqlCmd);
            sda.Fill(dtResponse);
            lstERAResponses = (from r in dtResponse.AsEnumerable()
                            select new ClaimInfo()
                            {
                                // Every column name here must match what the procedure returns for
                                // the ERA type.
                                N_GetFile_Response_Id = (decimal)r["N_Response_Id"],
                                Emdeon_Response = (string)r["VC_Emdeon_Response"],
                                File_Name = (string)r["VC_File_Name"],
                                Received_On = (DateTime)r["SDT_Received_On"],
                                ReceivedBy = (string)r["VC_ReceivedBy"],
                                Response_Read_Status = (bool)r["B_Read_Status"]

                            }).ToList<ClaimInfo>();
            return lstERAResponses;
            
        }
        /// <summary>
        /// Looks up one response file by its id in _dataContext. Received_On is read through
        /// .Value, so the matched row is expected to have a received date.
        /// </summary>
        public ClaimInfo GetEmdeonResponseById(decimal ResponseId)
        {
            var tbl = _dataContext.tbl_Emdeon_GetFiles.Where(a => a.N_Response_Id.Equals(ResponseId));

            var q = from a in tbl
                    select new ClaimInfo
                    {
                        N_GetFile_Response_Id = a.N_Response_Id,
                        Emdeon_Response = a.VC_Emdeon_Response,
                        File_Name = a.VC_File_Name,
                        Received_On = a.SDT_Received_On.Value,
                        ReceivedBy = a.VC_ReceivedBy,
                        Response_Read_Status = a.B_Read_Status
                    };
            // Returns null when no response has this id.
            return q.ToList().FirstOrDefault();
        }
        /// <summary>
        /// Inserts one row per item, each flagged unread, sharing one open connection. The
        /// connection opens before the try, so an open failure reaches the caller. Any later
        /// failure also reaches the caller, though items before it stay stored and the rest are
        /// skipped. An empty list inserts nothing.
        /// </summary>
        public void SaveSegregatedResponseDetails(List<ClaimInfo> oGetFile)
        {
            // Opened at once because each command built in the loop runs directly on this
            // connection.
            SqlConnection sqlCon = new SqlConnection(DBDataContext.ConnectionString);
            sqlCon.Open();
            SqlCommand sqlCmd = null;
            SqlParameter param = null;
            try
            {
                // Each item gets a fresh command on the shared connection, so parameters from one
                // item never carry over to the next.
                foreach (ClaimInfo ct in oGetFile)
                {
                    sqlCmd = sqlCon.CreateCommand();
                    sqlCmd.CommandType = System.Data.CommandType.StoredProcedure;
                    sqlCmd.CommandText = "prc_InsertInto_tbl_emdeon_segregated_responses";

                    param = new SqlParameter();
                    param.ParameterName = "@N_837Cl_Idf";
                    // The decimal ids are sent as Int64 parameters.
                    param.DbType = DbType.Int64;
                    param.Value = ct.N_837RequestId;
                    sqlCmd.Parameters.Add(param);

                    param = new SqlParameter();
                    param.ParameterName = "@N_Response_Idf";
                    param.DbType = DbType.Int64;
                    param.Value = ct.N_GetFile_Response_Id;
                    sqlCmd.Parameters.Add(param);

                    param = new SqlParameter();
                    param.ParameterName = "@VC_Response";
                    param.DbType = DbType.String;
                    param.Value = ct.Segregated_Response;
                    sqlCmd.Parameters.Add(param);

                    param = new SqlParameter();
                    param.ParameterName = "@VC_Response_Type";
                    param.DbType = DbType.String;
                    param.Value = ct.Segregated_Response_Type;
                    sqlCmd.Parameters.Add(param);

                    param = new SqlParameter();
                    param.ParameterName = "@VC_Type_Name";
                    param.DbType = DbType.String;
                    param.Value = ct.Segregated_Response_Type_Name;
                    sqlCmd.Parameters.Add(param);

                    param = new SqlParameter();
                    // N_837_Claim_Id goes to @N_837Det_Idf and N_837RequestId to @N_837Cl_Idf.
                    // GetRequestWiseResponses later filters on these same two columns, so swapping
                    // them would stop saved rows from being found.
                    param.ParameterName = "@N_837Det_Idf";
                    param.DbType = DbType.Int64;
                    param.Value = ct.N_837_Claim_Id;
                    sqlCmd.Parameters.Add(param);

                    param = new SqlParameter();
                    param.ParameterName = "@B_Read_Status";
                    param.DbType = DbType.Boolean;
                    // Every inserted row starts with its read flag false.
                    param.Value = false;
                    sqlCmd.Parameters.Add(param);

                    sqlCmd.ExecuteNonQuery();
                    // The command is disposed after it succeeds, before the next item builds its
                    // own.
                    sqlCmd.Dispose();

                }
            }
            finally
            {
                if (sqlCon != null)
                {
                    // Closes the connection whether the loop finished or threw.
                    sqlCon.Close();
                }
            }
        }

        /// <summary>
        /// Same row layout as SaveSegregatedResponseDetails, but it calls a different insert
        /// procedure and marks each item's source response read after the insert.
        /// </summary>
        public void SaveSegregatedResponseDetailsOfNonERA(List<ClaimInfo> objNonERAGetFile)
        {
            SqlConnection sqlCon = new SqlConnection(DBDataContext.ConnectionString);
            sqlCon.Open();
            SqlCommand sqlCmd = null;
            SqlParameter param = null;
            try
            {
                foreach (ClaimInfo ct in objNonERAGetFile)
                {
                    sqlCmd = sqlCon.CreateCommand();
                    sqlCmd.CommandType = System.Data.CommandType.StoredProcedure;
                    // Only the procedure name differs from the ERA save; the parameters and their
                    // order are the same.
                    sqlCmd.CommandText = "prc_I_SegregateResponseOfNonERA";
                    
                        param = new SqlParameter();
                        param.ParameterName = "@N_837Cl_Idf";
                        param.DbType = DbType.Int64;
                        param.Value = ct.N_837RequestId;
                        sqlCmd.Parameters.Add(param);

                        param = new SqlParameter();
                        param.ParameterName = "@N_Response_Idf";
                        param.DbType = DbType.Int64;
                        param.Value = ct.N_GetFile_Response_Id;
                        sqlCmd.Parameters.Add(param);

                        param = new SqlParameter();
                        param.ParameterName = "@VC_Response";
                        param.DbType = DbType.String;
                        param.Value = ct.Segregated_Response;
                        sqlCmd.Parameters.Add(param);

                        param = new SqlParameter();
                        param.ParameterName = "@VC_Response_Type";
                        param.DbType = DbType.String;
                        param.Value = ct.Segregated_Response_Type;
                        sqlCmd.Parameters.Add(param);

                        param = new SqlParameter();
                        param.ParameterName = "@VC_Type_Name";
                        param.DbType = DbType.String;
                        param.Value = ct.Segregated_Response_Type_Name;
                        sqlCmd.Parameters.Add(param);

                        param = new SqlParameter();
                        param.ParameterName = "@N_837Det_Idf";
                        param.DbType = DbType.Int64;
                        param.Value = ct.N_837_Claim_Id;
                        sqlCmd.Parameters.Add(param);

                        param = new SqlParameter();
                        param.ParameterName = "@B_Read_Status";
                        param.DbType = DbType.Boolean;
                        param.Value = false;
                        sqlCmd.Parameters.Add(param);

                        // The insert runs before the read flag is set, so a failed insert leaves
                        // that response unread.
                        sqlCmd.ExecuteNonQuery();
                        sqlCmd.Dispose();

                        // This goes through _dataContext, not sqlCon, so the read flag is
                        // committed apart from the insert. A failure on a later item leaves
                        // earlier replies marked read with their rows stored, and the error goes
                        // on to the caller. A list with several claims from one reply marks that reply
                        // again for each.
                        UpdateResponseAsRead(ct.N_GetFile_Response_Id);
                    
                }
            }
            finally
            {
                if (sqlCon != null)
                {
                    sqlCon.Close();
                }
            }
        }
        /// <summary>
        /// Sets B_Read_Status on one response file. SingleOrDefault throws if more than one row has
        /// this id. When none matches, nothing changes and no error is raised.
        /// </summary>
        public void UpdateResponseAsRead(decimal ResponseId)
        {
            tbl_Emdeon_GetFile ResponseToBeUpdated = (from p in _dataContext.tbl_Emdeon_GetFiles
                                                      where p.N_Response_Id.Equals(ResponseId)
                                                      select p).SingleOrDefault();
            if (ResponseToBeUpdated != null)
            {
                ResponseToBeUpdated.B_Read_Status = true;
                // SubmitChanges writes every pending change tracked by _dataContext, not just this
                // flag.
                _dataContext.SubmitChanges();
            }
        }
        /// <summary>
        /// Sets B_Status to true on one 837 claim row. Get837ById reports this column as
        /// Claim_Status. A missing id is ignored, and duplicate ids make SingleOrDefault throw.
        /// </summary>
        public void Update837RequestAsRead(decimal N_837RequestId)
        {
            tbl_Emdeon_837_Claim RequestToBeUpdated = (from p in _dataContext.tbl_Emdeon_837_Claims
                                                       where p.N_837Cl_Id.Equals(N_837RequestId)
                                                       select p).SingleOrDefault();
            if (RequestToBeUpdated != null)
            {
                RequestToBeUpdated.B_Status = true;
                _dataContext.SubmitChanges();
            }
        }
        /// <summary>
        /// Returns the segregated responses saved for one request, one claim within it and one
        /// response type; all three filters must match.
        /// </summary>
        public IList<ClaimInfo> GetRequestWiseResponses(decimal RequestId, decimal RequestClaimId, string sResponseType)
        {

            List<ClaimInfo> segregatedResponseToReturn = new List<ClaimInfo>();
            var tbl = _dataContext.tbl_Emdeon_Segregated_Responses.Where(b => b.N_837Cl_Idf.Equals(RequestId) && b.VC_Response_Type.Equals(sResponseType) && b.N_837Det_Idf.Equals(RequestClaimId));
            var q = from b in tbl
                    select new ClaimInfo
                    {
                       

                        // Only the response text and its N_Seg_Id are filled in; every other
                        // ClaimInfo member keeps its default.
                        Segregated_Response = b.VC_Response,
                        N_Seg_Id = b.N_Seg_Id
                    };
            // Yields an empty list, not null, when no stored response matches.
            segregatedResponseToReturn = q.ToList();
            return segregatedResponseToReturn;

        }

    }


}
