/*
 * Reads clearinghouse claim responses and deleted-claim lists, and writes claim status back to the
 * database. Unread segregated responses for a response type and type name are turned into
 * ClaimInfo lists, either through a LINQ query on the class's _dataContext or through the
 * prc_GetEDISegregatedResponse stored procedure on a separate connection. A single unread RPT-53
 * 277CA response can be looked up by request id and claim detail id. Deleted claims are read one
 * page at a time, with the total row count returned through a ref argument. UpdateClaimStatus
 * copies status fields from a ClaimInfo onto the matching claim detail row and saves them through
 * the same _dataContext.
 */
namespace ERAReader.DAL
{
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Data.SqlClient;
    using System.Linq;
    using global::ERAReader.BO;
    using global::ERAReader.DAL.DataAccess;
    using global::ERAReader.DAL.Interfaces;

    public partial class Claim : IClaim837, IDisposable
    {
        /// <summary>
        /// Returns unread rows (B_Read_Status false) whose response type and type name both match
        /// exactly, projected to ClaimInfo with response text, segment id, request id and claim
        /// detail id; CHouse is not set here.
        /// </summary>
        public List<ClaimInfo> GetEDISegregatedResponse_old(string sType, string sName)
        {
            var queryable = from a in this._dataContext.tbl_Emdeon_Segregated_Responses
                            where a.VC_Response_Type.Equals(sType) && a.VC_Type_Name.Equals(sName) && a.B_Read_Status == false
                            select new ClaimInfo
                            {
                                Response_Text = a.VC_Response,
                                N_Seg_Id = a.N_Seg_Id,
                                N_837RequestId = a.N_837Cl_Idf,
                                N_837_Claim_Id = (decimal)a.N_837Det_Idf
                            } into a
                            select a;
            // The query is deferred and runs against the database only at this ToList call.
            return queryable.ToList();
        }

        /// <summary>
        /// Runs the stored procedure and maps each row by hand, replacing nulls with defaults: ""
        /// for the response, 0 for the ids and "EMDEON" for the clearing house. If an exception
        /// occurs, it is passed to HandleException and the rows read before the failure are still
        /// returned.
        /// </summary>
        public List<ClaimInfo> GetEDISegregatedResponse(string sType, string sName)
        {
            List<ClaimInfo> Claims = new List<ClaimInfo>();
            ClaimInfo Claim = null;

            DataSet dsResult = new DataSet();
            using (SqlConnection cnn = new SqlConnection(DBDataContext.ConnectionString))
            {
                try
                {
                    SqlCommand DbCommand = cnn.CreateCommand();
                    // A timeout of 0 lets the procedure run with no time limit.
                    DbCommand.CommandTimeout = 0;
                    DbCommand.CommandType = CommandType.StoredProcedure;
                    DbCommand.Parameters.Add("@VC_Response_Type", SqlDbType.VarChar).Value = sType;
                    DbCommand.Parameters.Add("@VC_Type_Name", SqlDbType.VarChar).Value = sName;

                    cnn.Open();

                    DbCommand.CommandText = "prc_GetEDISegregatedResponse";

                    SqlDataReader DbReader = DbCommand.ExecuteReader();

                    while (DbReader.Read())
                    {
                        Claim = new ClaimInfo();
                        Claim.Response_Text = DbReader["VC_Response"] != DBNull.Value ? DbReader["VC_Response"].ToString() : "";
                        // Each id is read as text and then converted, so a value 42 becomes "42"
                        // and then 42m.
                        Claim.N_Seg_Id = DbReader["N_Seg_Id"] != DBNull.Value ? Convert.ToDecimal(DbReader["N_Seg_Id"].ToString()) : 0;
                        Claim.N_837RequestId = DbReader["N_837Cl_Idf"] != DBNull.Value ? Convert.ToDecimal(DbReader["N_837Cl_Idf"].ToString()) : 0;
                        Claim.N_837_Claim_Id = DbReader["N_837Det_Idf"] != DBNull.Value ? Convert.ToDecimal(DbReader["N_837Det_Idf"].ToString()) : 0;
                        Claim.CHouse = DbReader["VC_CHouse"] != DBNull.Value ? DbReader["VC_CHouse"].ToString() : "EMDEON";

                        Claims.Add(Claim);
                    }
                }
                catch (Exception ex)
                {
                    HandleException("GetDeletedClaimList", ex, "Error", "Claim", "", true);
                }
                finally
                {
                    if (cnn != null)
                        cnn.Close();
                }
            }
            return Claims;
        }

        /// <summary>
        /// Only Response_Text and N_Seg_Id are filled. When no unread RPT-53 277CA row matches,
        /// FirstOrDefault gives null, which replaces the empty ClaimInfo created first. If the
        /// query throws, that empty ClaimInfo is returned instead, so a caller gets null for no
        /// match and an empty object for an error.
        /// </summary>
        public ClaimInfo GetEDIRPT53277CAResponse(decimal d837RequestId, decimal d837ClaimdetId)
        {

            ClaimInfo ObjClaimInfo = new ClaimInfo();
            IQueryable<ClaimInfo> queryable;
            ClaimInfo claimInfo;

            try
            {
                queryable = from a in this._dataContext.tbl_Emdeon_Segregated_Responses
                            where a.N_837Cl_Idf.Equals(d837RequestId) && a.VC_Response_Type.Equals("RPT-53") && a.VC_Type_Name.Equals("277CA") && a.N_837Det_Idf.Equals(d837ClaimdetId) && a.B_Read_Status == false
                            select new ClaimInfo
                            {
                                Response_Text = a.VC_Response,
                                N_Seg_Id = a.N_Seg_Id,
                            };

                // All matching rows are loaded and the first is taken; the query sets no order, so
                // with several matches the choice is not defined here.
                ObjClaimInfo = queryable.ToList().FirstOrDefault();

                claimInfo = ObjClaimInfo;
            }
            catch
            {
                claimInfo = ObjClaimInfo;
            }
            return claimInfo;
        }

        public DataTable GetDeletedClaimList_Opteli(PatientStatementParams objParams, ref int rowCount)
        {
            DataTable dtResult = new DataTable();
            using (SqlConnection cnn = new SqlConnection(DBDataContext.ConnectionString))
            {
                try
                {
                    SqlCommand DbCommand = cnn.CreateCommand();
                    DbCommand.CommandTimeout = 0;
                    DbCommand.CommandType = CommandType.StoredProcedure;
                    DbCommand.Parameters.Add("@ClientID", SqlDbType.Int).Value = objParams.ClientID;
                    DbCommand.Parameters.Add("@ChartNo", SqlDbType.VarChar).Value = objParams.ChartNo;
                    DbCommand.Parameters.Add("@ClaimNo", SqlDbType.Int).Value = objParams.ClaimNo;
                    DbCommand.Parameters.Add("@DOSFrom", SqlDbType.DateTime).Value = objParams.MinDateOfService;
                    DbCommand.Parameters.Add("@DOSTo", SqlDbType.DateTime).Value = objParams.MaxDateOfService;
                    DbCommand.Parameters.Add("@N_RecCount", SqlDbType.Int).Value = objParams.PageSize;
                    DbCommand.Parameters.Add("@N_PageNo", SqlDbType.Int).Value = objParams.PageNumber;

                    // The output parameter is declared before execution so that the procedure can
                    // set it.
                    SqlParameter SParameter = DbCommand.Parameters.Add("@TotalRows", SqlDbType.Int);
                    SParameter.Direction = ParameterDirection.Output;

                    cnn.Open();

                    DbCommand.CommandText = "prc_GetDeletedClaims";
                    SqlDataAdapter DbAdapter = new SqlDataAdapter(DbCommand);
                    DbAdapter.Fill(dtResult);

                    // Read after Fill, because an output parameter gets its value only once the
                    // result rows have been consumed. If an exception occurs, this line is
                    // skipped, rowCount keeps the caller's value, and whatever the table holds is
                    // returned.
                    rowCount = Convert.ToInt32(SParameter.Value);
                }
                catch (Exception ex)
                {
                    HandleException("GetDeletedClaimList", ex, "Error", "Claim", "", true);
                }
                finally
                {
                    if (cnn != null)
                        cnn.Close();
                }
            }
            return dtResult;
        }

        /// <summary>
        /// Finds the claim detail row by N_837_Claim_Id and does nothing when none exists;
        /// SingleOrDefault throws if more than one row matches.
        /// </summary>
        public void UpdateClaimStatus(ClaimInfo objClaimDetail)
        {
            tbl_Emdeon_837_Claims_detail ObjClaimDetails = (from p in this._dataContext.tbl_Emdeon_837_Claims_details
                                                            where p.N_837Det_Id.Equals(objClaimDetail.N_837_Claim_Id)
                                                            select p).SingleOrDefault();

            if (ObjClaimDetails != null)
            {
                // Copies the 999 status and the 277CA RPT-52 and RPT-53 statuses, flags and
                // accepted amounts and quantities; some source and target names differ
                // (B_277RPT52_ClaimStatus goes to B_277CA_RPT52_Claim_Status).
                ObjClaimDetails.VC_999_Claim_Status = objClaimDetail.s999_Claim_Status;
                ObjClaimDetails.VC_277CA_RPT52_Claim_Status = objClaimDetail.s277CA_RPT52_Claim_Status;
                ObjClaimDetails.VC_277CA_RPT53_Claim_Status = objClaimDetail.s277CA_RPT53_Claim_Status;
                ObjClaimDetails.N_277CA_RPT52_Total_Accepted_Amount = objClaimDetail.N_277CA_RPT52_Total_Accepted_Amount;
                ObjClaimDetails.N_277CA_RPT52_Total_Accepted_Quantity = objClaimDetail.N_277CA_RPT52_Total_Accepted_Quantity;
                ObjClaimDetails.B_999_Claim_Status = objClaimDetail.B_999_Claim_Status;
                ObjClaimDetails.B_277CA_RPT52_Claim_Status = objClaimDetail.B_277RPT52_ClaimStatus;
                ObjClaimDetails.B_277CA_RPT53_Claim_Status = objClaimDetail.B_277RPT53_ClaimStatus;
                ObjClaimDetails.N_277CA_RPT53_Total_Accepted_Amount = objClaimDetail.N_277CA_RPT53_Total_Accepted_Amount;
                ObjClaimDetails.N_277CA_RPT53_Total_Accepted_Quantity = objClaimDetail.N_277CA_RPT53_Total_Accepted_Quantity;

                // Copies the trace numbers, status category codes, overall status and rejection
                // date.
                ObjClaimDetails.VC_Emdeon_Trace_No = objClaimDetail.S_Emdeon_Trace;
                ObjClaimDetails.VC_Emdeon_Status_Category_Code = objClaimDetail.Emdeon_Status_Category_Code;
                ObjClaimDetails.VC_Payer_Status_Category_Code = objClaimDetail.Payer_Status_Category_Code;
                ObjClaimDetails.VC_Payer_Trace_No = objClaimDetail.Payer_Trace_No;
                ObjClaimDetails.N_Status = objClaimDetail.EmdeonClaimStatus;
                ObjClaimDetails.SDT_TransactionRejectionDate = objClaimDetail.transactionDate;

                // SubmitChanges saves every pending change tracked by _dataContext, not only this
                // row.
                this._dataContext.SubmitChanges();
            }
        }
    }
}
