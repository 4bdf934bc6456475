/*
 * Reads and writes claim status data for 837 claim detail rows through the shared _dataContext, a
 * LINQ to SQL context judging by its InsertOnSubmit and SubmitChanges calls. GetClaimStatusDetail
 * turns one detail row into a ClaimInfo and replaces null numbers and flags with 0 and false. The
 * three status checks each test whether one acknowledgement flag is true for a detail id, and they
 * return false on any exception. The write methods insert error log rows, mark a header claim row
 * as errored, and call a stored procedure over their own SqlConnection, which logs its failures to
 * the database instead of throwing.
 */
using System.Collections.Generic;
using System.Linq;
using ERAReader.BO;
using ERAReader.DAL.Interfaces;
using ERAReader.DAL.DataAccess;
using JalteTix;

namespace ERAReader.DAL
{
    public partial class Claim : IClaim837, System.IDisposable
    {
        #region Get

        /// <summary>
        /// This function to get the claim details
        /// </summary>
        /// <param name="claimId"></param>
        public ClaimInfo GetClaimStatusDetail(decimal claimId)
        {
            // The filter runs in the database. ToList followed by SingleOrDefault returns null
            // when no row matches and throws if two rows share the id. This method has no catch,
            // so that exception reaches the caller.
            return (from a in
                        _dataContext.tbl_Emdeon_837_Claims_details.Where(a =>
                        a.N_837Det_Id.Equals(claimId))
                    select new ClaimInfo
                    {
                        // Nullable columns get explicit fallbacks. A claim with no 277CA report
                        // yet therefore shows amounts and quantities of 0 and flags of false,
                        // which look the same as a report that recorded zero or false.
                        N_837_Claim_Id = a.N_837Det_Id,
                        Claim_Ixtavio_Id = a.VC_Claim_Ixtavio_Id,
                        S_Emdeon_Trace = a.VC_Emdeon_Trace_No,
                        Emdeon_Status_Category_Code = a.VC_Emdeon_Status_Category_Code,
                        Payer_Status_Category_Code = a.VC_Payer_Status_Category_Code,
                        s999_Claim_Status = a.VC_999_Claim_Status,
                        s277CA_RPT52_Claim_Status = a.VC_277CA_RPT52_Claim_Status,
                        s277CA_RPT53_Claim_Status = a.VC_277CA_RPT53_Claim_Status,
                        Payer_Trace_No = a.VC_Payer_Trace_No,
                        N_277CA_RPT52_Total_Accepted_Amount = a.N_277CA_RPT52_Total_Accepted_Amount != null
                                                                  ? a.N_277CA_RPT52_Total_Accepted_Amount.Value
                                                                  : 0,
                        N_277CA_RPT52_Total_Accepted_Quantity =
                            a.N_277CA_RPT52_Total_Accepted_Quantity != null
                                ? a.N_277CA_RPT52_Total_Accepted_Quantity.Value
                                : 0,
                        N_277CA_RPT53_Total_Accepted_Amount =
                            a.N_277CA_RPT53_Total_Accepted_Amount != null
                                ? a.N_277CA_RPT53_Total_Accepted_Amount.Value
                                : 0,
                        N_277CA_RPT53_Total_Accepted_Quantity =
                            a.N_277CA_RPT53_Total_Accepted_Quantity != null
                                ? a.N_277CA_RPT53_Total_Accepted_Quantity.Value
                                : 0,
                        B_999_Claim_Status = a.B_999_Claim_Status != null ? a.B_999_Claim_Status.Value : false,
                        B_277RPT52_ClaimStatus =
                            a.B_277CA_RPT52_Claim_Status != null ? a.B_277CA_RPT52_Claim_Status.Value : false,
                        B_277RPT53_ClaimStatus =
                            a.B_277CA_RPT53_Claim_Status != null ? a.B_277CA_RPT53_Claim_Status.Value : false,
                    }
                   ).ToList().SingleOrDefault();
        }
        /// <summary>
        /// This function to get the claim details along with 999 segment
        /// </summary>
        /// <param name="claimId"></param>
        public bool GetClaim999Status(decimal claimId)
        {
            bool retStatus;
            try
            {


                // Only rows whose 999 flag is exactly true match, so a null flag and a false flag
                // both lead to a false result.
                var ClaimInfo = (from a in
                                     _dataContext.tbl_Emdeon_837_Claims_details.Where(a =>
                                     a.N_837Det_Id.Equals(claimId) && a.B_999_Claim_Status == true && (a.B_999_Claim_Status != null))
                                 select new ClaimInfo
                                 {
                                     N_837_Claim_Id = a.N_837Det_Id

                                 }
                    );


                // ToList fetches every matching row just to count them. Any count above zero gives
                // true; for example, one row for id 42 with the flag set returns true.
                if (ClaimInfo.ToList().Count > 0)
                {
                    retStatus = true;
                }
                else
                {
                    retStatus = false;
                }

            }
            catch
            {

                // Any exception, such as a failed connection, becomes false, so callers cannot
                // tell a database error from a claim without the flag.
                retStatus = false;
            }
            return retStatus;
        }


        /// <summary>
        /// This function to get the claim details along with 52 segment
        /// </summary>
        /// <param name="claimId"></param>
        public bool GetClaim52Status(decimal claimId)
        {
            bool retStatus;
            try
            {


                // Follows the same pattern as GetClaim999Status, but tests the 277CA RPT52 flag; a
                // null or false flag counts as not set.
                var ClaimInfo = (from a in
                                     _dataContext.tbl_Emdeon_837_Claims_details.Where(a =>
                                     a.N_837Det_Id.Equals(claimId) && a.B_277CA_RPT52_Claim_Status == true && (a.B_277CA_RPT52_Claim_Status != null))
                                 select new ClaimInfo
                                 {
                                     N_837_Claim_Id = a.N_837Det_Id

                                 }
                    );


                if (ClaimInfo.ToList().Count > 0)
                {
                    retStatus = true;
                }
                else
                {
                    retStatus = false;
                }

            }
            catch
            {

                retStatus = false;
            }
            return retStatus;
        }

        /// <summary>
        /// This function to get the claim details along with 53 Segment
        /// </summary>
        /// <param name="claimId"></param>
        public bool GetClaim53Status(decimal claimId)
        {
            bool retStatus;
            try
            {


                // Follows the same pattern again, with the 277CA RPT53 flag; errors and missing
                // rows both yield false.
                var ClaimInfo = (from a in
                                     _dataContext.tbl_Emdeon_837_Claims_details.Where(a =>
                                     a.N_837Det_Id.Equals(claimId) && a.B_277CA_RPT53_Claim_Status == true && (a.B_277CA_RPT53_Claim_Status != null))
                                 select new ClaimInfo
                                 {
                                     N_837_Claim_Id = a.N_837Det_Id

                                 }
                    );


                if (ClaimInfo.ToList().Count > 0)
                {
                    retStatus = true;
                }
                else
                {
                    retStatus = false;
                }

            }
            catch 
            {

                retStatus = false;
            }
            return retStatus;
        }

        #endregion

        #region Set's

        /// <summary>
        /// The function to enter error details to error log
        /// </summary>
        /// <param name="objErrorLog">List which contains the list of errors</param>
        /// <param name="NClaimDetid">Claim detail id for which the errors need to be logged</param>
        public void EnterClaimErrorLog(List<ErrorLog> objErrorLog, decimal NClaimDetid)
        {
            // Each error is inserted and submitted on its own, so a failure partway through leaves
            // the earlier rows saved. An empty list writes nothing.
            foreach (ErrorLog err in objErrorLog)
            {
                tbl_Emdeon_ClaimDetail_ErrorLog objErr = new tbl_Emdeon_ClaimDetail_ErrorLog();
                // Every row is linked to the same claim detail id, whatever ReportType each error
                // carries.
                objErr.N_ClaimDet_Idf = NClaimDetid;
                objErr.VC_Error = err.Error;
                objErr.VC_LoggedBy = err.LoggedBy;
                objErr.VC_ReportType = err.ReportType;
                _dataContext.tbl_Emdeon_ClaimDetail_ErrorLogs.InsertOnSubmit(objErr);
                _dataContext.SubmitChanges();
            }
        }


        /// <summary>
        /// This function to update read status as true
        /// </summary>
        public void UpdateSegregatedResponseAsRead(decimal intSegId, int IsAutoPost, string UserID, decimal CID, string Errormsg, decimal ERAID)
        {
            // Uses a separate connection built from DBDataContext.ConnectionString, not
            // _dataContext, so this call runs outside any pending LINQ changes.
            System.Data.SqlClient.SqlConnection con = new System.Data.SqlClient.SqlConnection(DBDataContext.ConnectionString);

            try
            {
                System.Data.SqlClient.SqlCommand command = con.CreateCommand();
                command.CommandType = System.Data.CommandType.StoredProcedure;
                command.CommandText = "prc_UpdateSegregatedResponseAsRead";
                // Convert.ToInt32 rounds a decimal to the nearest integer, with halves going to
                // the even neighbour (12.5 becomes 12), and throws for values outside the Int32
                // range. That exception is caught below and logged.
                command.Parameters.Add("@SegId", System.Data.SqlDbType.Int).Value = System.Convert.ToInt32(intSegId);
                command.Parameters.Add("@IsAutoPost", System.Data.SqlDbType.Int).Value = IsAutoPost;
                // ToString on a null UserID or Errormsg throws before the procedure runs. This is
                // also caught and only logged.
                command.Parameters.Add("@UserID", System.Data.SqlDbType.VarChar).Value = UserID.ToString();
                command.Parameters.Add("@CID", System.Data.SqlDbType.Int).Value = System.Convert.ToInt32(CID);
                command.Parameters.Add("@Errormsg", System.Data.SqlDbType.VarChar).Value = Errormsg.ToString();
                command.Parameters.Add("@ERAID", System.Data.SqlDbType.Int).Value = System.Convert.ToInt32(ERAID);
                // The connection is opened only after all six parameters are set, so a parameter
                // error never opens it.
                con.Open();
                command.ExecuteNonQuery();
            }
            catch (System.Exception ex)
            {
                // The failure is written to the database log and not rethrown, so the caller
                // cannot tell that the procedure did not run.
                Logger.LogToDB(DBDataContext.ConnectionString, MessageType.Failure, ex.Message + " : " + ex.StackTrace, SourceType.Bll, "ERA Reader", System.DateTime.Now, true);
            }
            finally
            {
                // The finally block runs on success and on error, and closing a connection that
                // never opened is allowed.
                con.Close();
            }

        }


        /// <summary>
        /// This function to update claim error log
        /// </summary>
        public void UpdateClaimErrorStatus(decimal d837RequestId, string sErrorFrom)
        {
            // Looks up the header claim row, not a detail row, by N_837Cl_Id. A missing id leaves
            // everything unchanged, and duplicate ids throw.
            var item = _dataContext.tbl_Emdeon_837_Claims.SingleOrDefault(p => p.N_837Cl_Id.Equals(d837RequestId));
            if (item != null)
            {
                // The flag and the error source are saved together. SubmitChanges also pushes any
                // other pending changes held in the shared context.
                item.b_Is_Error = true;
                item.VC_Error_Type = sErrorFrom;
                _dataContext.SubmitChanges();
            }
        }

        #endregion
    }
}
