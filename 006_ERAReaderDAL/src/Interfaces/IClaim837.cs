/*
 * Declares the data-access contract for X12 837 claim requests and the response files tied to
 * them. It covers fetching pending requests and responses, saving responses split per claim, and
 * marking them read. It also covers reading or updating claim status and error logs. Members take
 * or return ClaimInfo or plain ids, and the interface extends IDisposable so callers can release
 * an implementation with using.
 */
using ERAReader.BO;
using System;
using System.Collections.Generic;
using ERAReader.BO.Common;


namespace ERAReader.DAL.Interfaces
{
    public interface IClaim837 : IDisposable
    {
        IList<ClaimInfo> GetPending837();
        ClaimInfo Get837ById(decimal Claim837Id);
        IList<ClaimInfo> GetPendingEmdeonResponseFiles();
        IList<ClaimInfo> GetPendingEmdeonNonERAResponseFiles();
        ClaimInfo GetEmdeonResponseById(decimal ResponseId);
        void SaveSegregatedResponseDetails(List<ClaimInfo> oGetFile);
        void SaveSegregatedResponseDetailsOfNonERA(List<ClaimInfo> objNonERAGetFile);
        void UpdateResponseAsRead(decimal ResponseId);
        void Update837RequestAsRead(decimal N_837RequestId);
        IList<ClaimInfo> Get837ClaimsDetail(decimal Claim837Id);
        /// <summary>
        /// Two ways to resolve the same decimal id inside one 837 request: by ST control id here,
        /// and by claim number text on the next line.
        /// </summary>
        decimal GetSubClaimIdbyST(decimal Claim837RequestId, decimal STCtrlId);
        decimal GetSubClaimIdbyClaimNo(decimal Claim837RequestId, string sClaimNo);
        ClaimInfo GetClaimBatchIdbyClaimNo(string sClaimNo);
        ClaimInfo GetEDI999Acknowledgement(decimal d837RequestId);
        ClaimInfo GetEDIRPT52277CAResponse(decimal d837RequestId, decimal d837ClaimdetId);
        ClaimInfo GetEDIRPT53277CAResponse(decimal d837RequestId, decimal d837ClaimdetId);
        void UpdateClaimStatus(ClaimInfo objClaimDetail);
        void EnterClaimErrorLog(List<ErrorLog> objErrorLog, decimal NClaimDetid);
        ClaimInfo GetMachReadableFiles(decimal d837RequestId, decimal d837_ClaimId, string strRPT);
        void UpdateSegregatedResponseAsRead(decimal intSegId, int IsAutoPost, string UserID, decimal CID, string Errormsg, decimal ERAID);
        void UpdateClaimErrorStatus(decimal d837RequestId, string sErrorFrom);
        /// <summary>
        /// These three checks each return only a bool for a claim id, in parallel with the 999 and
        /// the two RPT getters above.
        /// </summary>
        bool GetClaim999Status(decimal claimId);
        bool GetClaim52Status(decimal claimId);
        bool GetClaim53Status(decimal claimId);
        ClaimInfo GetClaimStatusDetail(decimal claimId);
        void UpdateClaimEntryStatus(ClaimCollection oClaims, ConstantsEnums.ClaimStatus c, string userID, bool isResubmission, decimal clientId, decimal batchId);
        void UpdateStatus(string ClaimId, ConstantsEnums.ClaimStatus c, decimal clientId);
        decimal GetClaimResponseCount(decimal claimId);
        string GetClaimResponse(decimal claimSegId);
        ClaimInfo GetEDI999(decimal d837RequestId);
        void UpdateEmdeonClaimStatus(decimal ClaimId, ConstantsEnums.ClaimStatus c, decimal clientId);
        List<ClaimInfo> GetEDISegregatedResponse(string sType, string sName);
        /// <summary>
        /// Returns nothing, so its effect reaches the caller only through the passed ClaimInfo or
        /// stored data.
        /// </summary>
        void Get837ClaimInfo(ClaimInfo objres);
    }
}
