/*
 * Updates claim rows through the shared _dataContext: sets a claim's status and, when a claim is
 * marked submitted, records who submitted it, when, and the batch and billing fields for its
 * primary, secondary or tertiary insurance slot. Submission counts for those fields come from
 * non-error 837 header and detail records. The other methods count and read segregated response
 * rows and set the status of an 837 detail row. Each update method calls SubmitChanges itself, so
 * changes are saved one row at a time rather than as one unit.
 */
using System;
using System.Linq;
using ERAReader.DAL.Interfaces;
using ERAReader.BO;
using ERAReader.DAL.DataAccess;


namespace ERAReader.DAL
{
    public partial class Claim : IClaim837, IDisposable
    {
        /// <summary>
        /// Each claim in oClaims is looked up by ClaimId converted to decimal plus clientId, and
        /// claims with no matching row are skipped silently. The status is always written; the
        /// submitter, batch and billing fields are written only when c is Submitted.
        /// </summary>
        public void UpdateClaimEntryStatus(ClaimCollection oClaims, BO.Common.ConstantsEnums.ClaimStatus c,
                                            string userID, bool isResubmission, decimal clientId, decimal batchId)
        {
            tbl_Claim claim;
            // oClaims.ToList() is rebuilt on every check of the loop condition.
            for (int i = 0; i <= oClaims.ToList().Count - 1; i++)
            {
                // SingleOrDefault throws if more than one row shares this claim number and client,
                // which stops the loop.
                claim = (from p in _dataContext.tbl_Claims where (p.Claim_Number.Equals(Convert.ToDecimal(oClaims[i].ClaimId))
                                                                    && p.ClientID.Equals(clientId)) select p).
                                                                    SingleOrDefault();
                if (claim != null)
                {
                    claim.N_Status_ID = Convert.ToInt32(c);
                    if (c == BO.Common.ConstantsEnums.ClaimStatus.Submitted)
                    {
                        // isResubmission picks either the first-submission pair or the
                        // resubmission pair of fields; the other pair keeps its stored values.
                        if (!isResubmission)
                        {
                            claim.SubmittedBy = userID;
                            claim.SDT_SubmissionDate = DateTime.Now;
                        }
                        else
                        {
                            claim.ReSubmittedBy = userID;
                            claim.SDT_ReSubmissionDate = DateTime.Now;
                        }
                        // InsuranceType is compared in lower case, so a null value would throw
                        // here. Any other value leaves batch and billing fields unchanged, though
                        // status and submitter are still saved.
                        if (oClaims[i].InsuranceType.ToLower() == "primary")
                        {
                            claim.Batch_Number_1 = Convert.ToInt32(batchId);
                            claim.EMC_Receiver_1 = "EMDEON";
                            claim.Primary_Billing_Method = "E";
                            claim.Primary_Billing_Date = System.DateTime.Now;
                            // The count includes every stored non-error submission for this claim
                            // and insurance type, matched exactly rather than lower-cased.
                            // Example: with one such record the count is 1 and
                            // Initial_Billing_Date_1 is set to now; with two, the initial date
                            // keeps its earlier value. The count query runs twice.
                            claim.Primary_Submission_Count = Convert.ToInt32(GetClaimSubmissionCount(oClaims[i].ClaimId.ToString(), clientId, oClaims[i].InsuranceType));
                            if (GetClaimSubmissionCount(oClaims[i].ClaimId.ToString(), clientId, oClaims[i].InsuranceType) == 1)
                            {
                                claim.Initial_Billing_Date_1 = System.DateTime.Now;
                            }
                        }
                        else if (oClaims[i].InsuranceType.ToLower() == "secondary")
                        {
                            claim.Batch_Number_2 = Convert.ToInt32(batchId);
                            claim.EMC_Receiver_2 = "EMDEON";
                            claim.Secondary_Billing_Method = "E";
                            claim.Secondary_Billing_Date = System.DateTime.Now;
                            // Same steps as the primary branch, writing the second slot's fields.
                            claim.Secondary_Submission_Cnt = Convert.ToInt32(GetClaimSubmissionCount(oClaims[i].ClaimId.ToString(), clientId, oClaims[i].InsuranceType));
                            if (GetClaimSubmissionCount(oClaims[i].ClaimId.ToString(), clientId, oClaims[i].InsuranceType) == 1)
                            {
                                claim.Initial_Billing_Date_2 = System.DateTime.Now;
                            }
                        }
                        else if (oClaims[i].InsuranceType.ToLower() == "tertiary")
                        {
                            claim.Batch_Number_3 = Convert.ToInt32(batchId);
                            claim.EMC_Receiver_3 = "EMDEON";
                            claim.Tertiary_Billing_Method = "E";
                            claim.Tertiary_Billing_Date = System.DateTime.Now;
                            // Same steps as the primary branch, writing the third slot's fields.
                            claim.Tertiary_Submission_Count = Convert.ToInt32(GetClaimSubmissionCount(oClaims[i].ClaimId.ToString(), clientId, oClaims[i].InsuranceType));
                            if (GetClaimSubmissionCount(oClaims[i].ClaimId.ToString(), clientId, oClaims[i].InsuranceType) == 1)
                            {
                                claim.Initial_Billing_Date_3 = System.DateTime.Now;
                            }
                        }
                    }
                    // Saving inside the loop means that if a later claim throws, the claims
                    // already processed stay saved.
                    _dataContext.SubmitChanges();
                }
            }
        }

        public void UpdateStatus(string ClaimId, BO.Common.ConstantsEnums.ClaimStatus c, decimal clientId)
        {
            // Completed, partially paid and denied claims are excluded, so their status is never
            // changed by this method.
            tbl_Claim claim = _dataContext.tbl_Claims.Where(p => p.Claim_Number.Equals(Convert.ToDecimal(ClaimId))
                                                                            && p.ClientID.Equals(clientId)
                                                                            && p.N_Status_ID != (int)BO.Common.ConstantsEnums.ClaimStatus.Completed && p.N_Status_ID != (int)BO.Common.ConstantsEnums.ClaimStatus.PartialPayment && p.N_Status_ID != (int)BO.Common.ConstantsEnums.ClaimStatus.Denied).SingleOrDefault();
            if (claim != null)
            {
                // The enum value is stored as its integer.
                claim.N_Status_ID = Convert.ToInt32(c);
                _dataContext.SubmitChanges();
            }
        }

        #region Emdeon Section

        /// <summary>
        /// Joins 837 header rows to detail rows on N_837Cl_Id = N_837_Idf, then keeps rows for this
        /// claim id string, exact insurance type, client and a header with b_Is_Error false. It
        /// returns the number of matching detail rows, or 0 if the query throws.
        /// </summary>
        private decimal GetClaimSubmissionCount(string strClaimId, decimal ClientId, string sInsuranceType)
        {
            IQueryable<ClaimInfo> claims;
            claims = (from a in _dataContext.tbl_Emdeon_837_Claims.Join(_dataContext.tbl_Emdeon_837_Claims_details, a => a.N_837Cl_Id, b => b.N_837_Idf ,
                     (a, b) => new { a, b }) where (a.b.VC_Claim_Ixtavio_Id == strClaimId && a.b.VC_Submitted_InsuranceType == sInsuranceType && 
                     a.a.ClientId == ClientId && a.a.b_Is_Error == false) select new ClaimInfo
                     {
                         N_837_Claim_Id = a.b.N_837Det_Id
                     });

            decimal iTotalRows;
            try
            {
                iTotalRows = claims.ToList().Count();
            }
            catch
            {
                iTotalRows = 0;
            }
            return (iTotalRows);
        }

        /// <summary>
        /// Counts segregated response rows whose N_837Det_Idf equals claimId. Passing 0 always
        /// gives 0 because of the nonzero filter, and any query error also gives 0.
        /// </summary>
        public decimal GetClaimResponseCount(decimal claimId )
        {
            IQueryable<ClaimInfo> claims;
            claims = (from s in _dataContext.tbl_Emdeon_Segregated_Responses where (s.N_837Det_Idf.Equals(claimId) && s.N_837Det_Idf != 0)
                      select new ClaimInfo
                      {
                          N_837_Claim_Id = Convert.ToDecimal(s.N_837Det_Idf)
                      });

            decimal iTotalRows;
            try
            {
                iTotalRows = claims.ToList().Count();
            }
            catch
            {
                iTotalRows = 0;
            }
            return (iTotalRows);
        }

        /// <summary>
        /// Returns VC_Response from the first row with this N_Seg_Id. With no match, FirstOrDefault
        /// yields null and reading Response_Text throws, so the catch returns an empty string, the
        /// same result as any other failure.
        /// </summary>
        public string GetClaimResponse(decimal claimSegId)
        {
            string sResponse;
            try
            {
                IQueryable<ClaimInfo> claims;
                claims = from a in _dataContext.tbl_Emdeon_Segregated_Responses where (a.N_Seg_Id.Equals(claimSegId))
                         select new ClaimInfo
                         {
                             Response_Text = a.VC_Response
                         };
                sResponse = claims.ToList().FirstOrDefault().Response_Text;
            }
            catch
            {
                sResponse = "";
            }
            return sResponse;
        }


        public void UpdateEmdeonClaimStatus(decimal ClaimId, BO.Common.ConstantsEnums.ClaimStatus c, decimal clientId)
        {
            // The detail row is matched on N_837Det_Id alone, and SingleOrDefault throws if
            // several rows share it.
            tbl_Emdeon_837_Claims_detail claimDetail = _dataContext.tbl_Emdeon_837_Claims_details.Where(p => p.N_837Det_Id.Equals(ClaimId)).SingleOrDefault();

            if (claimDetail != null)
            {
                // When no detail row matches, nothing is changed or saved.
                claimDetail.N_Status = Convert.ToInt32(c);
                _dataContext.SubmitChanges();
            }
        }
        #endregion
    }
}
