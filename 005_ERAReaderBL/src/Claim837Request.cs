/*
 * Builds X12 837 claim interchanges as text, and wraps single calls to the claim data layer.
 * GenerateClaimEDI837 and Get837RequestStringTest reset the static counters and fetch ISA and GS
 * control numbers. They then write one ST/SE set per claim by chaining the private segment
 * builders, each of which appends its segments and adds to TotalSESegmentsCount. Missing data goes
 * into ClaimErrorLog, keyed by ST control number, and a claim whose builder throws is skipped. The
 * header ClaimInfo, the per-set ClaimInfo list and the log come back through ref parameters, in
 * the form Save837RequestDetails takes. The instance methods each open a Claim_DAL, make one call
 * and dispose it.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using ERAReader.BO;
using ERAReader.BO.Common;
using ERAReader.DAL;
using ERAReader.DAL.Interfaces;
using Claim_DAL = ERAReader.DAL.Claim;
using Patient = ERAReader.BO.Patient;
using Provider = ERAReader.BO.Provider;

namespace ERAReader.BL
{
    /// <summary>
    /// Mixes two kinds of member: static EDI building, which keeps all of its working state in the
    /// static fields below, and instance wrappers that hold no state of their own.
    /// </summary>
    public class Claim837Request
    {
        /// <summary>
        /// Number of ST transaction sets written in this interchange. It is written into GE01 and is
        /// also used as the BHT03 reference. It is raised before a claim is built and lowered again
        /// when that claim throws.
        /// </summary>
        static int STHeaderCount;
        /// <summary>
        /// ResetStaticData sets this to 1 and GetHLSegmentString raises it on every HL segment. The
        /// HL IDs and parent IDs that are written come from the callers' arguments, not from this
        /// count.
        /// </summary>
        static int HLSegmentsCount;
        /// <summary>
        /// Counts the segments written in the current ST set. It is cleared at the start of each
        /// claim, and each builder raises it by the number of segments it appends.
        /// GetSTTrailerString writes it into SE01 after counting the SE itself, so any new segment
        /// builder must add to it or SE01 will come out short.
        /// </summary>
        static int TotalSESegmentsCount;
        /// <summary>
        /// The ST02/SE02 control number. ResetStaticData sets it to 1000 and it rises before each
        /// claim, so the first claim's set is 1001. It is not lowered when a claim is dropped.
        /// Every ErrorLog entry takes it as its Id, so log entries line up with the ST number of
        /// the claim being built.
        /// </summary>
        static int TransactionSetControlId;
        /// <summary>
        /// Seeded from the data layer's GetMaxClaimIdNo and advanced in GetClaimSegment. The new
        /// value becomes claim.ClaimDetailsId and the suffix of CLM01. For example, a stored
        /// maximum of 500 makes the next ClaimDetailsId from GetClaimSegment 501.
        /// </summary>
        static decimal ClaimIdNo;
        /// <summary>
        /// Header record for the interchange being built. The ISA and GS control numbers are stored
        /// here first, because the header and trailer builders read them from this object. VC_837
        /// and ClientId are filled in only after the last claim.
        /// </summary>
        static ClaimInfo claim837;
        /// <summary>
        /// Holds one ClaimInfo for each ST set that was written completely. A claim that throws
        /// adds nothing here.
        /// </summary>
        static List<ClaimInfo> claim837Sub;
        /// <summary>
        /// Supplies control numbers and the starting claim id during a build. It is replaced at the
        /// start of each build and again inside ResetStaticData.
        /// </summary>
        static private Claim_DAL claimDAL;
        /// <summary>
        /// Collects the problems found while building the current interchange. Segment builders add
        /// to it directly, so it must exist before the first claim is built, and both build methods
        /// create it first.
        /// </summary>
        static List<ErrorLog> ClaimErrorLog;
        /// <summary>
        /// Scratch entry shared by every builder that logs a problem. Each log site assigns a new
        /// instance before filling it, so entries already added to ClaimErrorLog are not changed
        /// later.
        /// </summary>
        static ErrorLog oErrorLog;

        /// <summary>
        /// Pairs an error message with a numeric id. The public fields and the read-only properties
        /// expose the same two values.
        /// </summary>
        struct RequestErrors
        {
            public string error;
            public int id;

            public RequestErrors(string error, int id)
            {
                this.error = error;
                this.id = id;
            }

            public string Error
            {
                get { return error; }
            }

            public int Id
            {
                get { return id; }
            }
        }

        /// <summary>
        /// Saves the header before the details, because SaveClaim837Request returns through Req_id
        /// the id that SaveClaim837Details needs to attach the detail rows and the error log to.
        /// The id then goes back to the caller through claimRequestId. The three inputs have the
        /// same types as the three ref outputs of GenerateClaimEDI837.
        /// </summary>
        public static void Save837RequestDetails(ClaimInfo objClm, List<ClaimInfo> objClmDet,
            List<ErrorLog> objClmErrorLog, ref decimal claimRequestId)
        {
            Claim_DAL objSalClaims = new Claim_DAL();
            decimal Req_id = 0;
            objSalClaims.SaveClaim837Request(objClm, ref Req_id);
            objSalClaims.SaveClaim837Details(objClmDet, objClmErrorLog, Req_id);
            claimRequestId = Req_id;
        }

        /// <summary>
        /// Passes objres straight to the data layer. Since the method returns nothing, any data
        /// read comes back only through that same object.
        /// </summary>
        public static void Get837ClaimInfo(ClaimInfo objres)
        {
            Claim_DAL objSalClaims = new Claim_DAL();
            objSalClaims.Get837ClaimInfo(objres);
        }

        #region "Update 837"

        /// <summary>
        /// The variable is typed as IClaim837, and the using block disposes the Claim_DAL once the
        /// single call returns or throws. The wrappers below follow the same one-call pattern.
        /// </summary>
        public void Update837RequestAsRead(decimal N_837RequestId)
        {
            using (IClaim837  objClaimRequest = new Claim_DAL())
            {
                objClaimRequest.Update837RequestAsRead(N_837RequestId);
            }
        }

        public void UpdateResponseAsRead(decimal ResponseId)
        {
            using (IClaim837 objClaimRequest = new Claim_DAL())
            {
                objClaimRequest.UpdateResponseAsRead(ResponseId);
            }
        }

        /// <summary>
        /// Save the 837 response segregation on HLsegment
        /// </summary>
        /// <param name="oGetFile">Claim list</param>
        public void SaveSegregatedResponseDetails(List<ClaimInfo> oGetFile)
        {
            using (IClaim837  objClaimRequest = new Claim_DAL())
            {
                objClaimRequest.SaveSegregatedResponseDetails(oGetFile);
            }
        }
        #endregion

        #region "Get 837 Details"
        /// <summary>
        /// The list is returned from inside the using block, so the call finishes, the Claim_DAL is
        /// disposed, and only then does the caller get the list.
        /// </summary>
        public IList<ClaimInfo> GetPendingEmdeonResponseFiles()
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetPendingEmdeonResponseFiles();
            }
        }

        /// <summary>
        /// Declares the concrete Claim_DAL instead of IClaim837. The using block still disposes it
        /// after the call.
        /// </summary>
        public IList<ClaimInfo> GetPendingERAFiles()
        {
            using (Claim_DAL objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetPendingERAFiles();
            }
        }

        public IList<ClaimInfo> GetPending837()
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetPending837();
            }
        }

        public IList<ClaimInfo> Get837ClaimsDetail(decimal Claim837Id)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.Get837ClaimsDetail(Claim837Id);
            }
        }

        public decimal GetSubClaimIdbyST(decimal Claim837RequestId, decimal STCtrlId)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetSubClaimIdbyST(Claim837RequestId, STCtrlId);
            }
        }

        /// <summary>
        /// sClaimNo is passed on exactly as given; no trimming or case change happens at this
        /// layer.
        /// </summary>
        public decimal GetSubClaimIdbyClaimNo(decimal Claim837RequestId, string sClaimNo)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetSubClaimIdbyClaimNo(Claim837RequestId, sClaimNo);
            }
        }
        public ClaimInfo GetClaimBatchIdbyClaimNo(string sClaimNo)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetClaimBatchIdbyClaimNo(sClaimNo);
            }
        }

        /// <summary>
        /// GetEDI999Acknowledgement and GetEDI999 below take the same request id and differ only in
        /// which data-layer method they call.
        /// </summary>
        public ClaimInfo GetEDI999Acknowledgement(decimal d837RequestId)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetEDI999Acknowledgement(d837RequestId);
            }
        }
        public ClaimInfo GetEDI999(decimal d837RequestId)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetEDI999(d837RequestId);
            }
        }
        /// <summary>
        /// This method and GetEDIRPT53277CAResponse below take the same two ids and differ only in
        /// the data-layer method they call.
        /// </summary>
        public ClaimInfo GetEDIRPT52277CAResponse(decimal d837RequestId, decimal d837ClaimdetId)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetEDIRPT52277CAResponse(d837RequestId, d837ClaimdetId);
            }
        }

        public ClaimInfo GetEDIRPT53277CAResponse(decimal d837RequestId, decimal d837ClaimdetId)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetEDIRPT53277CAResponse(d837RequestId, d837ClaimdetId);
            }
        }
        public void UpdateClaimStatus(ClaimInfo objClaimDetail)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                objClaimResponse.UpdateClaimStatus(objClaimDetail);
            }
        }
        /// <summary>
        /// The whole error list goes to the data layer in one call, together with the detail id it
        /// belongs to.
        /// </summary>
        public void EnterClaimErrorLog(List<ErrorLog> objErrorLog, decimal NClaimDetid)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                objClaimResponse.EnterClaimErrorLog(objErrorLog,NClaimDetid);
            }
        }

        /// <summary>
        /// Gets the machine readable files - 277CA/835 attached with response segment wise.
        /// </summary>
        /// <param name="d837RequestId">The d837 request id.</param>
        /// <param name="d837_ClaimId">The d837_ claim id.</param>
        /// <param name="strRPT">The STR RPT.</param>
        /// <returns></returns>
        public ClaimInfo GetMachReadableFiles(decimal d837RequestId, decimal d837_ClaimId, string strRPT)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetMachReadableFiles(d837RequestId, d837_ClaimId,strRPT);
            }
        }
        /// <summary>
        /// Updates the claim error status.
        /// </summary>
        /// <param name="d837RequestId">The d837 request id.</param>
        /// <param name="sErrorFrom">The s error from.</param>
        public void UpdateClaimErrorStatus(decimal d837RequestId,string sErrorFrom)
        {

            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
               objClaimResponse.UpdateClaimErrorStatus(d837RequestId, sErrorFrom);
            }
         }
        /// <summary>
        /// All six values are passed through unchanged. At this layer IsAutoPost is an int, not a
        /// bool.
        /// </summary>
        public void UpdateSegregatedResponseAsRead(decimal intSegId, int IsAutoPost, string UserID, decimal CID,
            string Errormsg, decimal ERAID)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                 objClaimResponse.UpdateSegregatedResponseAsRead(intSegId, IsAutoPost, UserID, CID,Errormsg,ERAID);
            }
        }

        #region ClaimStatus
        /// <summary>
        /// This method and the two after it each return a single flag for one claim id, as computed
        /// by the data layer.
        /// </summary>
        public bool GetClaim999Status(decimal claimId)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetClaim999Status(claimId);
            }
        }

        public bool GetClaim52Status(decimal claimId)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetClaim52Status(claimId);
            }
        }

        public bool GetClaim53Status(decimal claimId)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetClaim53Status(claimId);
            }
        }
        
        public ClaimInfo GetClaimStatusDetail(decimal claimId)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetClaimStatusDetail(claimId);
            }
        }
        #endregion

        /// <summary>
        /// Sends the whole claim collection with one status in a single data-layer call, so the
        /// status change for every claim in oClaims goes through one call.
        /// </summary>
        public void UpdateClaimEntryStatus(ClaimCollection oClaims, ConstantsEnums.ClaimStatus Status, string userID, bool isResubmission,decimal clientId,decimal batchId)
        {
            using (IClaim837 objCIDR = new Claim_DAL())
            {
                objCIDR.UpdateClaimEntryStatus(oClaims, Status, userID, isResubmission,clientId,batchId);
            }
        }
        //----Method to UpdateStatus of a Claim
        public void UpdateStatus(String ClaimId, ConstantsEnums.ClaimStatus Status, decimal clientId)
        {
            using (IClaim837 objCIDR = new Claim_DAL())
            {
                objCIDR.UpdateStatus(ClaimId, Status, clientId);
            }
        }
        /// <summary>
        /// Unlike UpdateStatus above, this method takes the claim id as a decimal, not a string.
        /// </summary>
        public void UpdateEmdeonClaimStatus(decimal ClaimId, ConstantsEnums.ClaimStatus Status, decimal clientId)
        {
            using (IClaim837 objCIDR = new Claim_DAL())
            {
                objCIDR.UpdateEmdeonClaimStatus(ClaimId, Status, clientId);
            }
        }
        public decimal GetClaimResponseCount(decimal claimId)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetClaimResponseCount(claimId);
            }
        }
        
        #endregion


        #region "Request 837 File"

        public ClaimInfo Get837ById(decimal Claim837Id)
        {
            using (IClaim837 Claim837DAL = new Claim_DAL())
            {
                return Claim837DAL.Get837ById(Claim837Id);
            }
        }
        public string GetClaimResponse(decimal claimSegId)
        {
            using (IClaim837 Claim837DAL = new Claim_DAL())
            {
                return Claim837DAL.GetClaimResponse(claimSegId);
            }
        }
        /// <summary>
        /// Both filter strings are passed through unchanged to select which segregated responses
        /// are returned.
        /// </summary>
        public List<ClaimInfo> GetEDISegregatedResponse(string sType,string sReportName)
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetEDISegregatedResponse(sType, sReportName);
            }
        }

        /// <summary>
        /// Gets 837 claim request string for the given claims
        /// </summary>
        /// <param name="claims">Claims for which to generate the 837 EDI request</param>
        /// <returns>837 EDI request form</returns>
        public static string Get837RequestStringTest(ClaimCollection claims, ref ClaimInfo Clm837, ref List<ClaimInfo> CLm837Sub, ref List<ErrorLog> ClmErrorLog)
        {
            // Every piece of shared build state is replaced before ResetStaticData runs, so
            // nothing from an earlier build carries into this one.
            claim837 = new ClaimInfo();
            claim837Sub = new List<ClaimInfo>();
            claimDAL = new Claim_DAL();
            ClaimErrorLog = new List<ErrorLog>();

            StringBuilder eClaimRequest = new StringBuilder();

            ClaimInfo objCls;
            // One timestamp is taken and reused for ISA, GS and every BHT, so all dates and times
            // in the interchange agree.
            DateTime CurrentDatetime = DateTime.Now;

            // Initialize the static values
            ResetStaticData();

            // Both control numbers must be set before any header string is built, because the ISA
            // and GS header and trailer builders read them from claim837.
            claim837.ISA_Ctrl_Num = claimDAL.GetNewISACtrlNum();
            claim837.GS_Ctrl_Num = claimDAL.GetNewGSCtrlNum();

            // Add ISA Header and Trailer tags
            eClaimRequest.Append(GetISAHeaderString(CurrentDatetime));
            eClaimRequest.Append(GetGSHeaderString(CurrentDatetime));

            // One builder is reused for all claims and cleared at the top of each loop. A claim's
            // text reaches eClaimRequest only after all of its segments have been built.
            StringBuilder strClaimRequest = new StringBuilder();

            // Each claim gets its own ST/SE transaction set inside the one GS group. A claim that
            // throws is dropped and logged in ClmErrorLog, but its control number has already
            // advanced, so control numbers can skip.
            foreach (BO.Claim cl in claims)
            {
                strClaimRequest.Clear();
                oErrorLog = new ErrorLog();
                try
                {
                    objCls = new ClaimInfo();
                    TotalSESegmentsCount = 0;
                    STHeaderCount++;
                    TransactionSetControlId++;
                    ClaimIdNo++;
                    strClaimRequest.Append(GetSTHeaderString());

                    strClaimRequest.Append(GetBHTHeaderString(CurrentDatetime, cl));
                    strClaimRequest.Append(GetSubmitterSegment());

                    // HL 1 is the top level. It has no parent, its child flag is 1, and the
                    // billing provider segments follow it.
                    strClaimRequest.Append(GetHLSegmentString(1, 0, 20, 1));
                    strClaimRequest.Append(GetBillingProviderString(cl.ProviderClient));

                    bool hasParent = false;
                    // When the patient and the subscriber differ, HL 2 (level 22, child flag 1)
                    // carries the subscriber, and the patient gets HL 3 (level 23) under it.
                    // Otherwise the patient is the subscriber, and a single HL 2 with no children
                    // covers both.
                    if (cl.ClaimPatient.ID != cl.PrimarySubscriber.ID)
                    {
                        hasParent = true;

                        strClaimRequest.Append(GetHLSegmentString(2, 1, 22, 1));
                        strClaimRequest.Append(GetSubscribedInsuranceString(cl.PrimaryInsurance, true, false));
                        strClaimRequest.Append(GetDemoInfoString(cl.PrimarySubscriber, cl.PrimaryInsurance, false,
                                                                 false, false));
                        strClaimRequest.Append(GetInsuranceInfoString(cl.PrimaryInsurance));
                    }

                    if (hasParent)
                    {
                        strClaimRequest.Append(GetHLSegmentString(3, 2, 23, 0));
                        strClaimRequest.Append(GetPatientSegment(cl.PrimaryInsurance.RelationShip));
                        strClaimRequest.Append(GetDemoInfoString(cl.ClaimPatient, cl.PrimaryInsurance, true, false,
                                                                 false));
                    }
                    else
                    {
                        strClaimRequest.Append(GetHLSegmentString(2, 1, 22, 0));
                        strClaimRequest.Append(GetSubscribedInsuranceString(cl.PrimaryInsurance, false, false));
                        strClaimRequest.Append(GetDemoInfoString(cl.ClaimPatient, cl.PrimaryInsurance, true, true,
                                                                 false));
                        strClaimRequest.Append(GetInsuranceInfoString(cl.PrimaryInsurance));
                    }

                    // Claim-level segments follow the last HL in this order: CLM, the DTP dates,
                    // the REF numbers, HI, and then the provider name segments.
                    strClaimRequest.Append(GetClaimSegment(cl));
                    strClaimRequest.Append(GetAppointmentDates(cl.ClaimAppointment));
                    // GetAppointmentDates handles a null appointment itself, but the admission and
                    // discharge builders read ClaimAppointment directly, so they need this null
                    // test.
                    if (cl.ClaimAppointment != null)
                    {
                        if (cl.ClaimAppointment.AdmissionDate != null)
                        {
                            strClaimRequest.Append(GetAddmissionDate(cl));
                        }
                        if (cl.ClaimAppointment.DischargeDate != null)
                        {
                            strClaimRequest.Append(GetDischargeDate(cl));
                        }
                    }
                    if (!String.IsNullOrEmpty(cl.ProviderClient.AuthorizationNum))
                    {
                        strClaimRequest.Append(GetPriorAuthorization(cl.ProviderClient));
                    }
                    if (!String.IsNullOrEmpty(cl.ProviderClient.CLIA))
                    {
                        strClaimRequest.Append(GetCLIANumber(cl.ProviderClient));
                    }
                    string psySpecialtyCode = cl.ClaimProvider.SpecialityCode;
                    strClaimRequest.Append(GetICD9Segment(cl));
                    strClaimRequest.Append(GetProviderInfo(cl.ClaimProvider, false, true));
                    strClaimRequest.Append(GetProviderInfo(cl.ReferringProvider, true, false));

                    // The other-payer block is written only when a secondary insurance exists. It
                    // goes after the provider segments and before the service lines.
                    if (cl.SecondaryInsurance != null)
                    {
                        strClaimRequest.Append(GetOtherInsuranceString(cl));
                    }

                    // Service lines come last, then SE, whose count must include every segment
                    // appended above it.
                    strClaimRequest.Append(GetProcedureSegment(cl));
                    strClaimRequest.Append(GetSTTrailerString());

                    // The per-claim record is filled only after the SE trailer has been built, so
                    // every entry in claim837Sub matches an ST set that was written out.
                    objCls.ST_Ctrl_Num = TransactionSetControlId;
                    objCls.Claim_Ixtavio_Id = cl.ClaimId.ToString();
                    objCls.Total_Amount = cl.TotalAmount;
                    objCls.PatientId = cl.ClaimPatient.ID;
                    // Procedures[0] must exist. With no procedures this throws, and the claim is
                    // dropped like any other claim that throws.
                    objCls.DateOfService = cl.Procedures[0].StartDate;
                    objCls.ClaimDetailsId = cl.ClaimDetailsId;

                    // This is the only place the claim's text joins the interchange. A failure
                    // earlier in the try leaves no partial ST set in the output.
                    eClaimRequest.Append(strClaimRequest.ToString());
                    claim837Sub.Add(objCls);
                }
                catch (Exception ex)
                {
                    // The dropped set is not counted in GE01, and its error is logged with the others.
                    STHeaderCount--;
                    oErrorLog = new ErrorLog();
                    // The Id is the ST control number the dropped claim had. Entries that builders
                    // logged before the throw stay in the log under the same Id.
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = ex.Message;
                    ClaimErrorLog.Add(oErrorLog);
                }
            }
            // The trailers are written after all claims, using the final STHeaderCount for GE01
            // and the same control numbers as the headers.
            eClaimRequest.Append(GetGSTrailerString());
            eClaimRequest.Append(GetISATrailerString());
            claim837.VC_837 = eClaimRequest.ToString();
            // claims[0] must exist and its ClientID must have a value. An empty collection throws
            // here, outside the per-claim try, so the method returns no result.
            claim837.ClientId = claims[0].ClaimProvider.ClientID.Value;
            // The ref outputs are the objects now held in the static fields. The next build
            // assigns new objects to those fields, so results handed out here are not changed by
            // it.
            Clm837 = claim837;
            CLm837Sub = claim837Sub;
            ClmErrorLog = ClaimErrorLog;
            return eClaimRequest.ToString();
        }

        /// <summary>
        /// Builds one interchange with one GS group and one ST set per claim. ClmErrorLog collects
        /// data that is missing but not fatal, keyed by ST control number. Claims that throw are
        /// skipped, with their error logged the same way.
        /// </summary>
        public static string GenerateClaimEDI837(ClaimCollection claims, bool isResubmission, ref ClaimInfo Clm837, ref List<ClaimInfo> CLm837Sub, ref List<ErrorLog> ClmErrorLog)
        {
            // Starts from a new header, detail list and log, so results returned by an earlier
            // build are not touched by this one.
            claim837 = new ClaimInfo();
            claim837Sub = new List<ClaimInfo>();
            claimDAL = new Claim_DAL();
            //Begin error log process
            ClaimErrorLog = new List<ErrorLog>();
            //End error log process
            StringBuilder eClaimRequest = new StringBuilder();

            ClaimInfo objCls;
            DateTime CurrentDatetime = DateTime.Now;

            // Initialize the static values
            ResetStaticData();

            claim837.ISA_Ctrl_Num = claimDAL.GetNewISACtrlNum();
            claim837.GS_Ctrl_Num = claimDAL.GetNewGSCtrlNum();

            // Add ISA Header and Trailer tags
            eClaimRequest.Append(GetISAHeaderString(CurrentDatetime));
            eClaimRequest.Append(GetGSHeaderString(CurrentDatetime));

            bool hasParent;
            StringBuilder strClaimRequest = new StringBuilder();
            
            // Per claim this writes ST, BHT, submitter and receiver, the billing provider HL, the
            // subscriber and patient HLs for the payer chosen by InsuranceType, CLM with its dates
            // and references, HI, the referring then rendering provider, the service facility, the
            // other-payer block for secondary claims, the service lines and SE.
            foreach (BO.Claim cl in claims)
            {
                strClaimRequest.Clear();
                oErrorLog = new ErrorLog();
                try
                {
                    objCls = new ClaimInfo();
                    // Reset for each claim so SE01 counts only this claim's set.
                    TotalSESegmentsCount = 0;
                    STHeaderCount++;
                    TransactionSetControlId++;
                    // Stored on the claim before BHT is built, because GetBHTHeaderString reads
                    // IsReIssue to write 18 instead of 00.
                    cl.IsReIssue = isResubmission;

                    strClaimRequest.Append(GetSTHeaderString());
                    
                    strClaimRequest.Append(GetBHTHeaderString(CurrentDatetime, cl));
                    strClaimRequest.Append(GetSubmitterSegment());
                    
                    strClaimRequest.Append(GetHLSegmentString(1, 0, 20, 1));
                    strClaimRequest.Append(GetBillingProviderString(cl.ProviderClient));

                    hasParent = false;
                    // InsuranceType picks the payer this set is billed to and fills the payer
                    // fields of the detail record. The test ignores case. A null InsuranceType
                    // throws and drops the claim, and a value that is neither primary nor
                    // secondary writes no subscriber or patient HL.
                    if (cl.InsuranceType.ToLower() == "primary")
                    {
                        objCls.sPayerName = cl.PrimaryInsurance.InsuranceComapnyName;
                        objCls.sInsurancePlanId = cl.PrimaryInsurance.PolicyNumber;
                        objCls.sPayerId = cl.PrimaryInsurance.EmdeonITSId;
                        objCls.sInsuranceType = "Primary";
                        // The patient is treated as a dependant when their ID differs from the
                        // primary subscriber's. The relationship code then comes from the primary
                        // insurance.
                        if (cl.ClaimPatient.ID != cl.PrimarySubscriber.ID)
                        {
                            hasParent = true;

                            strClaimRequest.Append(GetHLSegmentString(2, 1, 22, 1));
                            strClaimRequest.Append(GetSubscribedInsuranceString(cl.PrimaryInsurance, true, false));
                            strClaimRequest.Append(GetDemoInfoString(cl.PrimarySubscriber, cl.PrimaryInsurance, false, false, false));
                            strClaimRequest.Append(GetInsuranceInfoString(cl.PrimaryInsurance));
                        }

                        if (hasParent)
                        {
                            strClaimRequest.Append(GetHLSegmentString(3, 2, 23, 0));
                            strClaimRequest.Append(GetPatientSegment(cl.PrimaryInsurance.RelationShip));
                            strClaimRequest.Append(GetDemoInfoString(cl.ClaimPatient, cl.PrimaryInsurance, true, false, false));
                        }
                        else
                        {
                            strClaimRequest.Append(GetHLSegmentString(2, 1, 22, 0));
                            strClaimRequest.Append(GetSubscribedInsuranceString(cl.PrimaryInsurance, false, false));
                            strClaimRequest.Append(GetDemoInfoString(cl.ClaimPatient, cl.PrimaryInsurance, true, true, false));
                            strClaimRequest.Append(GetInsuranceInfoString(cl.PrimaryInsurance));
                        }
                    }
                    else if (cl.InsuranceType.ToLower() == "secondary")
                    {
                        objCls.sPayerName = cl.SecondaryInsurance.InsuranceComapnyName;
                        objCls.sInsurancePlanId = cl.SecondaryInsurance.PolicyNumber;
                        objCls.sInsuranceType = "Secondary";
                        objCls.sPayerId = cl.SecondaryInsurance.EmdeonITSId;
                        if (cl.ClaimPatient.ID != cl.SecondarySubscriber.ID)
                        {
                            hasParent = true;

                            strClaimRequest.Append(GetHLSegmentString(2, 1, 22, 1));
                            strClaimRequest.Append(GetSubscribedInsuranceString(cl.SecondaryInsurance, true, false));
                            strClaimRequest.Append(GetDemoInfoString(cl.SecondarySubscriber, cl.SecondaryInsurance, false, false, false));
                            strClaimRequest.Append(GetInsuranceInfoString(cl.SecondaryInsurance));
                        }

                        if (hasParent)
                        {
                            strClaimRequest.Append(GetHLSegmentString(3, 2, 23, 0));
                            strClaimRequest.Append(GetPatientSegment(cl.SecondaryInsurance.RelationShip));
                            strClaimRequest.Append(GetDemoInfoString(cl.ClaimPatient, cl.SecondaryInsurance, true, false, false));
                        }
                        else
                        {
                            strClaimRequest.Append(GetHLSegmentString(2, 1, 22, 0));
                            strClaimRequest.Append(GetSubscribedInsuranceString(cl.SecondaryInsurance, false, false));
                            strClaimRequest.Append(GetDemoInfoString(cl.ClaimPatient, cl.SecondaryInsurance, true, true, false));
                            strClaimRequest.Append(GetInsuranceInfoString(cl.SecondaryInsurance));
                        }
                    }
                    strClaimRequest.Append(GetClaimSegment(cl));
                    strClaimRequest.Append(GetAppointmentDates(cl.ClaimAppointment));

                        // A non-zero HospitalId marks the claim as inpatient. Admission and
                        // discharge dates are written when present and logged as missing when not,
                        // and the claim is kept either way. ClaimAppointment must not be null on
                        // this path, or the claim throws and is dropped.
                        if (cl.HospitalId != 0)
                        {
                            if (cl.ClaimAppointment.AdmissionDate!=null)
                            {
                                strClaimRequest.Append(GetAddmissionDate(cl));
                            }
                            else
                            {
                                oErrorLog = new ErrorLog();
                                oErrorLog.Id = TransactionSetControlId;
                                oErrorLog.Error = "Admission Date Not Found for InPatient";
                                ClaimErrorLog.Add(oErrorLog);
                            }

                            if (cl.ClaimAppointment.DischargeDate != null)
                            {
                                strClaimRequest.Append(GetDischargeDate(cl));
                            }
                            else
                            {
                                oErrorLog = new ErrorLog();
                                oErrorLog.Id = TransactionSetControlId;
                                oErrorLog.Error = "DischargeDate Date Not Found for InPatient";
                                ClaimErrorLog.Add(oErrorLog);
                            }
                        }
                    // REF F8 with Incno is written only when Incno is present and the frequency is
                    // exactly "7" or "8". Any other frequency leaves Incno out.
                    if (!string.IsNullOrEmpty(cl.Incno))
                    {
                        if (cl.Frequency == "7" || cl.Frequency == "8")
                        {
                            strClaimRequest.Append(GetClaimPayerControlNumber(cl.Incno));
                        }
                    }
                    // The authorization and CLIA numbers are read from the billing client, not
                    // from the rendering provider. Each REF is written only when its value is
                    // non-empty.
                    if (!String.IsNullOrEmpty(cl.ProviderClient.AuthorizationNum))
                    {
                        strClaimRequest.Append(GetPriorAuthorization(cl.ProviderClient));
                    }
                    if (!String.IsNullOrEmpty(cl.ProviderClient.CLIA))
                    {
                        strClaimRequest.Append(GetCLIANumber(cl.ProviderClient));
                    }

                    var psySpecialtyCode = cl.ClaimProvider.SpecialityCode;
                    strClaimRequest.Append(GetICD9Segment(cl));
                    // The referring provider comes before the rendering provider here.
                    // GetProviderInfo writes nothing for a null provider.
                    strClaimRequest.Append(GetProviderInfo(cl.ReferringProvider, true, false));
                    strClaimRequest.Append(GetProviderInfo(cl.ClaimProvider, false, true));
                    // facilityId is a string holding a number. The facility segments are written
                    // when that number is non-zero or the claim is inpatient, so "0" on an
                    // outpatient claim writes none. Any exception inside is caught here, so the
                    // claim goes on without the facility block.
                    if (!string.IsNullOrEmpty(cl.facilityId))
                    {
                        try
                        {
                            if (Convert.ToDecimal(cl.facilityId) != 0 || cl.HospitalId != 0)
                            {
                                strClaimRequest.Append(GetServiceFacility(cl.ServiceFacility));
                            }
                        }
                        catch
                        {
                            
                        }
                    }
                    // For a secondary claim, the primary payer is added as the other subscriber,
                    // with the amount it paid, before the service lines.
                    if (cl.InsuranceType.ToLower() == "secondary")
                    {
                        strClaimRequest.Append(GetOtherPrimaryInsuranceString(cl));
                    }
                    strClaimRequest.Append(GetProcedureSegment(cl));
                    strClaimRequest.Append(GetSTTrailerString());

                    objCls.ST_Ctrl_Num = TransactionSetControlId;
                    objCls.Claim_Ixtavio_Id = cl.ClaimId.ToString();
                    objCls.Total_Amount = cl.TotalAmount;
                    objCls.PatientId = cl.ClaimPatient.ID;
                    // Procedures[0] must exist. With no procedures this throws, and the claim is
                    // dropped like any other failing claim.
                    objCls.DateOfService = cl.Procedures[0].StartDate;
                    objCls.ClaimDetailsId = cl.ClaimDetailsId;
                    eClaimRequest.Append(strClaimRequest.ToString());

                    claim837Sub.Add(objCls);

                }
                catch (Exception ex)
                {
                    STHeaderCount--;
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = ex.Message;
                    ClaimErrorLog.Add(oErrorLog);
                }
            }
            eClaimRequest.Append(GetGSTrailerString());
            eClaimRequest.Append(GetISATrailerString());
            claim837.VC_837 = eClaimRequest.ToString();
            // ClientId is taken from the first claim. An empty collection throws here, outside the
            // per-claim catch.
            claim837.ClientId = claims[0].ClientId;
            Clm837 = claim837;
            CLm837Sub = claim837Sub;
            ClmErrorLog = ClaimErrorLog;
            return eClaimRequest.ToString();
        }

        #endregion

        #region "Private Methods"

        /// <summary>
        /// Writes the secondary payer as the other subscriber: SBR, OI, the subscriber's NM1 and
        /// address, then the payer NM1. hasParent compares the insurance's SubscriberID with the
        /// patient and makes SBR carry the relationship code instead of 18. The name and address
        /// come from the patient when the patient ID equals the secondary subscriber's ID.
        /// </summary>
        private static string GetOtherInsuranceString(BO.Claim cl)
        {
            StringBuilder Result = new StringBuilder();

            bool hasParent = false;
            if (cl.SecondaryInsurance.SubscriberID != cl.ClaimPatient.ID)
            {
                hasParent = true;
            }

            Result.Append(GetSubscribedInsuranceString(cl.SecondaryInsurance, hasParent, true));
            Result.Append(GetOtherInsuranceSegment(cl.SecondarySubscriber));

            if (cl.ClaimPatient.ID == cl.SecondarySubscriber.ID)
            {
                Result.Append(GetNameSegment(cl.ClaimPatient, cl.SecondaryInsurance, false, true, true));
                Result.Append(GetAddressSegment(cl.ClaimPatient));
            }
            else
            {
                Result.Append(GetNameSegment(cl.SecondarySubscriber, cl.SecondaryInsurance, false, true, true));
                Result.Append(GetAddressSegment(cl.SecondarySubscriber));
            }

            Result.Append(GetInsuranceInfoString(cl.SecondaryInsurance));

            return Result.ToString();
        }

        /// <summary>
        /// Same shape as GetOtherInsuranceString, but for the primary payer on a secondary claim.
        /// It adds an AMT segment with TotalPayerPaid between SBR and OI.
        /// </summary>
        private static string GetOtherPrimaryInsuranceString(BO.Claim cl)
        {
            StringBuilder Result = new StringBuilder();

            bool hasParent = false;
            if (cl.PrimaryInsurance.SubscriberID != cl.ClaimPatient.ID)
            {
                hasParent = true;
            }

            Result.Append(GetSubscribedInsuranceString(cl.PrimaryInsurance, hasParent, true));
            Result.Append(GetPayerPaymentSegment(cl.TotalPayerPaid));
            Result.Append(GetOtherInsuranceSegment(cl.PrimarySubscriber));

            if (cl.ClaimPatient.ID == cl.PrimarySubscriber.ID)
            {
                Result.Append(GetNameSegment(cl.ClaimPatient, cl.PrimaryInsurance, false, true, true));
                Result.Append(GetAddressSegment(cl.ClaimPatient));
            }
            else
            {
                Result.Append(GetNameSegment(cl.PrimarySubscriber, cl.PrimaryInsurance, false, true, true));
                Result.Append(GetAddressSegment(cl.PrimarySubscriber));
            }

                Result.Append(GetInsuranceInfoString(cl.PrimaryInsurance));
            return Result.ToString();
        }

        /// <summary>
        /// Writes one AMT segment with qualifier D. The amount uses StringBuilder's default decimal
        /// formatting, so 125.50m is written as 125.50 under a culture that uses a dot.
        /// </summary>
        private static string GetPayerPaymentSegment(decimal amount)
        {
            StringBuilder sPayerPayment = new StringBuilder();

            try
            {
                sPayerPayment.Append("AMT").Append(ClaimsSettings.SeparatorChar).Append("D").Append(ClaimsSettings.SeparatorChar).Append(amount);
                sPayerPayment.Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetPayerPaymentSegment", ex);
            }
            return sPayerPayment.ToString();
        }

        /// <summary>
        /// Writes one SVD segment: the other payer's id, the paid amount, an HC composite with the
        /// procedure code, one empty element, then the units as text.
        /// </summary>
        private static string GetPayerPaymentServiceSegment(string otherPayerId, decimal amount, string sCode,string sUnit)
        {
            StringBuilder sPayerPayment = new StringBuilder();

            try
            {
                sPayerPayment.Append("SVD").Append(ClaimsSettings.SeparatorChar).Append(otherPayerId);
                sPayerPayment.Append(ClaimsSettings.SeparatorChar).Append(amount).Append(ClaimsSettings.SeparatorChar);
                sPayerPayment.Append("HC").Append(ClaimsSettings.InternalSepChar).Append(sCode).Append(ClaimsSettings.SeparatorChar);
                sPayerPayment.Append(ClaimsSettings.SeparatorChar).Append(sUnit);
                sPayerPayment.Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetPayerPaymentServiceSegment", ex);
            }
            return sPayerPayment.ToString();
        }

        /// <summary>
        /// Writes one DTP 573 segment with a single D8 date in YYYYMMDD form.
        /// </summary>
        private static string GetAdjudicationDateServiceSegment(DateTime date)
        {
            StringBuilder adjudicationDate = new StringBuilder();

            try
            {
                adjudicationDate.Append("DTP").Append(ClaimsSettings.SeparatorChar).Append("573").Append(ClaimsSettings.SeparatorChar);
                adjudicationDate.Append("D8").Append(ClaimsSettings.SeparatorChar).Append(ClaimUtil.GetDateString(DateType.YYYYMMDD, date));
                adjudicationDate.Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetAdjudicationDateServiceSegment", ex);
            }
            return adjudicationDate.ToString();
        }

        /// <summary>
        /// Compares the five address fields after trimming and upper-casing, so "abc " and "ABC"
        /// count as equal. Any difference in any field returns true, and a null field on either
        /// side throws.
        /// </summary>
        private static bool IsAddressDifferent(Provider provider, BO.Client client)
        {
            if ((provider.Address1.Trim().ToUpper() == client.Address1.Trim().ToUpper())
                && (provider.Address2.Trim().ToUpper() == client.Address2.Trim().ToUpper())
                && (provider.City.Trim().ToUpper() == client.City.Trim().ToUpper())
                && (provider.State.Trim().ToUpper() == client.State.Trim().ToUpper())
                && (provider.ZipCode.Trim().ToUpper() == client.ZipCode.Trim().ToUpper()))
            {
                return false;
            }

            return true;
        }

        /// <summary>
        /// Must run before any header or claim is built. ClaimIdNo is read back from the data
        /// layer, so each build continues the numbering after the stored maximum, while the ST
        /// numbers start again from 1000.
        /// </summary>
        private static void ResetStaticData()
        {
            claimDAL = new Claim_DAL();
            STHeaderCount = 0;
            HLSegmentsCount = 1;
            TotalSESegmentsCount = 0;
            TransactionSetControlId = 1000;
            ClaimIdNo = claimDAL.GetMaxClaimIdNo();
        }

        private static string GetClaimSegment(BO.Claim claim)
        {
            StringBuilder claimString = new StringBuilder();
            try
            {
                // The id is advanced and written back to the claim before any text is built, so
                // the caller later copies this same value into the detail record.
                ClaimIdNo++;
                claim.ClaimDetailsId = ClaimIdNo;

                claimString.Append("CLM").Append(ClaimsSettings.SeparatorChar).Append(claim.ChartNumber).Append("Z-").Append(claim.ClaimDetailsId).Append(ClaimsSettings.SeparatorChar).Append(claim.TotalAmount);
                ClaimUtil.AddSeparatorMultipleTimes(ref claimString, 3);
                claimString.Append(claim.POS).Append(ClaimsSettings.InternalSepChar).Append("B").Append(ClaimsSettings.InternalSepChar).Append(GetClaimFrequency(claim.Frequency)).Append(ClaimsSettings.SeparatorChar).Append("Y").Append(ClaimsSettings.SeparatorChar);
                claimString.Append("A").Append(ClaimsSettings.SeparatorChar).Append("Y").Append(ClaimsSettings.SeparatorChar);
                claimString.Append("I");
                if (claim.ClaimPatient.SignatureDate.HasValue)
                {
                    claimString.Append(ClaimsSettings.SeparatorChar).Append("P");
                }
                claimString.Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetClaimSegment", ex);
            }
            return claimString.ToString();
        }

        /// <summary>
        /// Writes one DTP 435 segment with a D8 date. AdmissionDate.Value throws when it is null,
        /// so callers check it first.
        /// </summary>
        private static string GetAddmissionDate(BO.Claim Cl)
        {
            StringBuilder AddSeg = new StringBuilder();

            try
            {
                AddSeg.Append("DTP").Append(ClaimsSettings.SeparatorChar).Append("435").Append(ClaimsSettings.SeparatorChar).Append("D8")
                    .Append(ClaimsSettings.SeparatorChar);
                AddSeg.Append(ClaimUtil.GetDateString(DateType.YYYYMMDD, Cl.ClaimAppointment.AdmissionDate.Value))
                    .Append(ClaimsSettings.TerminatorChar);

                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetAddmissionDate", ex);
            }

            return AddSeg.ToString();
        }

        /// <summary>
        /// Writes one DTP 096 segment with a D8 date. Like the admission date, DischargeDate.Value
        /// requires callers to check for null first.
        /// </summary>
        private static string GetDischargeDate(BO.Claim Cl)
        {
            StringBuilder DischSeg = new StringBuilder();

            try
            {
                DischSeg.Append("DTP").Append(ClaimsSettings.SeparatorChar).Append("096").Append(ClaimsSettings.SeparatorChar).Append("D8").Append(ClaimsSettings.SeparatorChar);
                DischSeg.Append(ClaimUtil.GetDateString(DateType.YYYYMMDD, Cl.ClaimAppointment.DischargeDate.Value)).Append(ClaimsSettings.TerminatorChar);

                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetDischargeDate", ex);
            }

            return DischSeg.ToString();
        }

        /// <summary>
        /// A null appointment returns an empty string and counts no segments. The DTP 431 date is
        /// written when HealingInitialDate has a value. The DTP 314 range is written only when both
        /// the start and end dates exist, as start-end in YYYYMMDD, so a start date alone writes
        /// nothing.
        /// </summary>
        private static string GetAppointmentDates(Appointment app)
        {
            StringBuilder appoint = new StringBuilder();

            try
            {
                if (app != null)
                {
                    if (app.HealingInitialDate.HasValue)
                    {
                        appoint.Append("DTP").Append(ClaimsSettings.SeparatorChar).Append("431").Append(ClaimsSettings.SeparatorChar);
                        appoint.Append("D8").Append(ClaimsSettings.SeparatorChar).Append(ClaimUtil.GetDateString(DateType.YYYYMMDD, app.HealingInitialDate.Value)).Append(ClaimsSettings.TerminatorChar);

                        TotalSESegmentsCount++;
                    }

                    if (app.NoWorkStartDate.HasValue)
                    {
                        if (app.NoWorkEndDate.HasValue)
                        {
                            appoint.Append("DTP").Append(ClaimsSettings.SeparatorChar).Append("314").Append(ClaimsSettings.SeparatorChar);
                            appoint.Append("RD8").Append(ClaimsSettings.SeparatorChar).Append(ClaimUtil.GetDateString(DateType.YYYYMMDD, app.NoWorkStartDate.Value));
                            appoint.Append("-").Append(ClaimUtil.GetDateString(DateType.YYYYMMDD, app.NoWorkEndDate.Value));
                            appoint.Append(ClaimsSettings.TerminatorChar);
                            TotalSESegmentsCount++;
                        }
                    }
                }
            }
            catch (System.Exception ex)
            {
                HandleException("GetAppointmentDates", ex);
            }

            return appoint.ToString();
        }

        /// <summary>
        /// Each procedure becomes one numbered loop: LX, SV1, DTP 472, REF 6R, then LIN and CTP
        /// when there is an NDC code, and for secondary claims SVD and DTP 573. Any failure is
        /// rethrown through HandleException, so the whole claim is dropped rather than losing one
        /// line.
        /// </summary>
        private static string GetProcedureSegment(BO.Claim claim)
        {
            StringBuilder procedure = new StringBuilder();

            try
            {
                for (int i = 0; i < claim.Procedures.Count; i++)
                {
                    CPTCode p = claim.Procedures[i];

                    // LX numbers run 1, 2, 3 and so on by position in Procedures.
                    procedure.Append("LX").Append(ClaimsSettings.SeparatorChar).Append(i + 1).Append(ClaimsSettings.TerminatorChar);
                    procedure.Append("SV1").Append(ClaimsSettings.SeparatorChar).Append("HC").Append(ClaimsSettings.InternalSepChar).Append(p.Code);

                    // Modifiers are split on commas with dots removed. Empty entries are skipped,
                    // and the rest are trimmed and appended as further components of the HC
                    // composite.
                    string[] modifiers = GetStringArray(p.Modifiers);
                    for (int j = 0; j < modifiers.Length; j++)
                    {
                        if (!string.IsNullOrEmpty(modifiers[j]))
                        {
                            procedure.Append(ClaimsSettings.InternalSepChar).Append(modifiers[j].Trim());
                        }
                    }
                    // The amount, UN and the units follow, and then empty elements up to the
                    // diagnosis pointer element.
                    procedure.Append(ClaimsSettings.SeparatorChar).Append(p.Amount).Append(ClaimsSettings.SeparatorChar).Append("UN").Append(ClaimsSettings.SeparatorChar).Append(p.Unit);
                    ClaimUtil.AddSeparatorMultipleTimes(ref procedure, 3);
                    // Each of the line's codes becomes its 1-based position in the claim-wide
                    // list, which is in the same order as the HI segment. With one line coded
                    // "250.00,401.9" and another coded "401.9", the claim list is 25000, 4019, so
                    // the second line's pointer is 2.
                    string[] icd9Codes = GetStringArray(p.ICD9Codes);
                    string[] allICD9Codes = GetAllICD9Codes(claim);
                    for (int j = 0; j < icd9Codes.Length; j++)
                    {
                        string icd9Code = icd9Codes[j].Trim();
                        int icd9Index = GetICD9Index(allICD9Codes, icd9Code);
                        if (j == 0)
                            procedure.Append(icd9Index);
                        else
                            procedure.Append(ClaimsSettings.InternalSepChar).Append(icd9Index);
                    }

                    procedure.Append(ClaimsSettings.TerminatorChar);

                    // The service date is written as an RD8 range whose start and end are both
                    // StartDate.
                    procedure.Append("DTP").Append(ClaimsSettings.SeparatorChar).Append("472").Append(ClaimsSettings.SeparatorChar).Append("RD8")
                        .Append(ClaimsSettings.SeparatorChar).Append(ClaimUtil.GetDateString(DateType.YYYYMMDD, p.StartDate))
                        .Append("-").Append(ClaimUtil.GetDateString(DateType.YYYYMMDD,p.StartDate));
                    procedure.Append(ClaimsSettings.TerminatorChar);
                    // REF 6R carries the procedure's Id as written by p.Id.
                    procedure.Append("REF").Append(ClaimsSettings.SeparatorChar).Append("6R").Append(ClaimsSettings.SeparatorChar)
                        .Append(p.Id).Append(ClaimsSettings.TerminatorChar);

                    // LIN and CTP are written when NDCCode is not the empty string, which raises
                    // the counter by six (LX, SV1, DTP, REF, LIN, CTP) instead of four.
                    if (claim.Procedures[i].NDCCode != "")
                    {
                        procedure.Append("LIN").Append(ClaimsSettings.SeparatorChar).Append("").Append(ClaimsSettings.SeparatorChar).Append("N4").Append(ClaimsSettings.SeparatorChar)
                            .Append(claim.Procedures[i].NDCCode).Append(ClaimsSettings.TerminatorChar);

                        procedure.Append("CTP");
                        ClaimUtil.AddSeparatorMultipleTimes(ref procedure, 4);
                        procedure.Append(p.Unit).Append(ClaimsSettings.SeparatorChar).Append(p.NDCMeasure).Append(ClaimsSettings.TerminatorChar);
                        TotalSESegmentsCount += 6;
                    }
                    else
                    {
                        TotalSESegmentsCount += 4;
                    }
                    // For secondary claims, each line that has an AdjudicatedDate also gets SVD
                    // with the primary payer's id and PayerPaid, then DTP 573. Those two helpers
                    // count their own segments.
                    if (claim.InsuranceType.ToLower() == "secondary")
                    {
                        if (p.AdjudicatedDate != null)
                        {
                            procedure.Append(GetPayerPaymentServiceSegment(claim.PrimaryInsurance.EmdeonITSId, p.PayerPaid, p.Code,p.Unit.ToString()));
                            procedure.Append(GetAdjudicationDateServiceSegment((DateTime)p.AdjudicatedDate));
                        }
                    }
                }
            }
            catch (System.Exception ex)
            {
                HandleException("GetProcedureSegment", ex);
            }
            return procedure.ToString();
        }

        /// <summary>
        /// Returns the 1-based position of the code and falls back to 1 when it is absent. With the
        /// list [25000, 4019], "4019" gives 2, while "99999" runs the loop out to 3, which is past
        /// the length, so 1 is returned.
        /// </summary>
        private static int GetICD9Index(string[] allICD9Codes, string icd9Code)
        {
            int icd9Index = 1;
            for (int i = 0; i < allICD9Codes.Length; i++)
            {
                if (icd9Code == allICD9Codes[i])
                    break;
                icd9Index++;
            }
            if (icd9Index > allICD9Codes.Length)
                icd9Index = 1;

            return icd9Index;
        }

        /// <summary>
        /// Writes the HI segment: the first code with qualifier BK and each further code with BF,
        /// in the order first seen across the procedures. Dots are already removed.
        /// </summary>
        private static string GetICD9Segment(BO.Claim claim)
        {
            string[] allICD9Codes = GetAllICD9Codes(claim);
            if (allICD9Codes.Length == 0)
            {
                return "";
            }

            StringBuilder ICD9Segment = new StringBuilder();

            try
            {
                ICD9Segment.Append("HI").Append(ClaimsSettings.SeparatorChar).Append("BK").Append(ClaimsSettings.InternalSepChar).Append(allICD9Codes[0]);
                for (int i = 1; i < allICD9Codes.Length; i++)
                {
                    ICD9Segment.Append(ClaimsSettings.SeparatorChar).Append("BF").Append(ClaimsSettings.InternalSepChar).Append(allICD9Codes[i]);
                }
                ICD9Segment.Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetICD9Segment", ex);
            }
            return ICD9Segment.ToString();
        }

        /// <summary>
        /// Gathers codes across all procedures in the order first seen, trimming each and skipping
        /// repeats. For example, "250.00, 401.9" and then "401.9" give "250.00,401.9", which
        /// becomes [25000, 4019]. A procedure whose ICD9Codes is null throws.
        /// </summary>
        private static string[] GetAllICD9Codes(BO.Claim claim)
        {
            string Codes = "";

            for (int i = 0; i < claim.Procedures.Count; i++)
            {
                string tmpCodes = claim.Procedures[i].ICD9Codes;
                foreach(string code in tmpCodes.Split(new string[] { "," },StringSplitOptions.None))
                {
                    string tmpCode = code.Trim();
                    // The duplicate test compares whole codes. Dots are removed only after this
                    // check.
                    if (!Codes.Split(',').Contains(tmpCode))
                    {
                        if (Codes.Length == 0)
                            Codes += tmpCode;
                        else
                            Codes += "," + tmpCode;
                    }
                }
            }
            return GetStringArray(Codes.Replace(".", ""));
        }

        /// <summary>
        /// Removes every dot and then splits on commas, keeping empty entries, so "250.00,,401.9"
        /// becomes [25000, "", 4019]. Entries are not trimmed here, and a null input throws.
        /// </summary>
        private static string[] GetStringArray(string commaSeparatedCodes)
        {
            string[] codes = null;

            commaSeparatedCodes = commaSeparatedCodes.Replace(".", "");

            codes = commaSeparatedCodes.Split(new string[] { "," }, StringSplitOptions.None);

            return codes;
        }

        /// <summary>
        /// Writes NM1 87 with entity type 2 and no name, then N3, with Address2 only when present,
        /// then N4, then REF EI with the client's tax id, and counts four segments.
        /// </summary>
        private static string GetClientString(BO.Client c)
        {
            StringBuilder clientString = new StringBuilder();

            try
            {
                clientString.Append("NM1").Append(ClaimsSettings.SeparatorChar).Append("87").Append(ClaimsSettings.SeparatorChar);
                clientString.Append("2").Append(ClaimsSettings.TerminatorChar);
                clientString.Append("N3").Append(ClaimsSettings.SeparatorChar).Append(c.Address1);
                if (!string.IsNullOrEmpty(c.Address2))
                {
                    clientString.Append(ClaimsSettings.SeparatorChar).Append(c.Address2);
                }
                clientString.Append(ClaimsSettings.TerminatorChar);
                clientString.Append("N4").Append(ClaimsSettings.SeparatorChar).Append(c.City).Append(ClaimsSettings.SeparatorChar);
                clientString.Append(c.State).Append(ClaimsSettings.SeparatorChar).Append(c.ZipCode).Append(ClaimsSettings.TerminatorChar);
                clientString.Append("REF").Append(ClaimsSettings.SeparatorChar).Append("EI").Append(ClaimsSettings.SeparatorChar);
                clientString.Append(c.FederalTaxId).Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount += 4;
            }
            catch (System.Exception ex)
            {
                HandleException("GetClientString", ex);
            }
            return clientString.ToString();
        }

        /// <summary>
        /// Writes NM1 85 with the client name and NPI, then N3, N4 and REF EI with the federal tax
        /// id, counting four segments. A missing NPI, Address1, City, ZipCode or tax id is logged
        /// but still written as an empty value, so the claim is kept. The ZIP is written in full,
        /// without the five-character cut used for patients.
        /// </summary>
        private static String GetBillingProviderString(BO.Client p)
        {
            StringBuilder containerString = new StringBuilder();

            try
            {                
                string qualifier = "85";
                string ind = "2";
                containerString.Append("NM1").Append(ClaimsSettings.SeparatorChar).Append(qualifier).Append(ClaimsSettings.SeparatorChar);
                containerString.Append(ind).Append(ClaimsSettings.SeparatorChar).Append(p.ClientName).Append(ClaimsSettings.SeparatorChar);
                containerString.Append(ClaimsSettings.SeparatorChar); // NM1 Segment 05 is not used.
                ClaimUtil.AddSeparatorMultipleTimes(ref containerString, 3);
                containerString.Append("XX").Append(ClaimsSettings.SeparatorChar).Append(p.NPI).Append(ClaimsSettings.TerminatorChar);
                if (string.IsNullOrEmpty(p.NPI))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "NPI not found for Billing Provider";
                    ClaimErrorLog.Add(oErrorLog);
                }
                containerString.Append("N3").Append(ClaimsSettings.SeparatorChar).Append(p.Address1);
                if (string.IsNullOrEmpty(p.Address1))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "Address not found for Billing Provider";
                    ClaimErrorLog.Add(oErrorLog);
                }
                if (!string.IsNullOrEmpty(p.Address2))
                {
                    containerString.Append(ClaimsSettings.SeparatorChar).Append(p.Address2);
                }
                containerString.Append(ClaimsSettings.TerminatorChar);
                containerString.Append("N4").Append(ClaimsSettings.SeparatorChar).Append(p.City).Append(ClaimsSettings.SeparatorChar);
                if (string.IsNullOrEmpty(p.City))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "City not found for Billing Provider";
                    ClaimErrorLog.Add(oErrorLog);
                }
                containerString.Append(p.State).Append(ClaimsSettings.SeparatorChar).Append(p.ZipCode).Append(ClaimsSettings.TerminatorChar);
                if (string.IsNullOrEmpty(p.ZipCode))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "Zip Code not found for Billing Provider";
                    ClaimErrorLog.Add(oErrorLog);
                }

                containerString.Append("REF").Append(ClaimsSettings.SeparatorChar).Append("EI").Append(ClaimsSettings.SeparatorChar);
                containerString.Append(p.FederalTaxId).Append(ClaimsSettings.TerminatorChar);
                if (string.IsNullOrEmpty(p.FederalTaxId))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "Tax-Id not found for Billing Provider";
                    ClaimErrorLog.Add(oErrorLog);
                }

                TotalSESegmentsCount += 4;
            }
            catch (System.Exception ex)
            {
                HandleException("GetPRVString", ex);
            }
            return containerString.ToString();
        }

        /// <summary>
        /// Writes nothing for a null provider. The referring flag writes NM1 DN, and the rendering
        /// flag writes NM1 82 plus, when a taxonomy code is set, PRV PE with the converted code. If
        /// both flags are true, both blocks are written. A missing NPI is logged and does not drop
        /// the claim.
        /// </summary>
        private static string GetProviderInfo(Provider p, bool IsReferringProvider, bool IsRenderingProvider)
        {
            StringBuilder providerInfo = new StringBuilder();

            try
            {
                if (p != null)
                {
                    string qualifier = "85";
                    string ind = "2";
                    string _type = "";

                    if (IsReferringProvider)
                    {
                        qualifier = "DN"; ind = "1"; _type = "Referring";
                        providerInfo.Append("NM1").Append(ClaimsSettings.SeparatorChar).Append(qualifier).Append(ClaimsSettings.SeparatorChar);
                        providerInfo.Append(ind).Append(ClaimsSettings.SeparatorChar).Append(p.LastName).Append(ClaimsSettings.SeparatorChar);
                        providerInfo.Append(p.FirstName).Append(ClaimsSettings.SeparatorChar).Append(p.MiddleInitial);
                        ClaimUtil.AddSeparatorMultipleTimes(ref providerInfo, 3);
                        providerInfo.Append("XX").Append(ClaimsSettings.SeparatorChar).Append(p.NPI).Append(ClaimsSettings.TerminatorChar);                        

                        TotalSESegmentsCount++;
                        if (string.IsNullOrEmpty(p.NPI))
                        {
                            
                            oErrorLog = new ErrorLog();
                            oErrorLog.Id = TransactionSetControlId;
                            oErrorLog.Error = "NPI is not provided for the " + _type + " Provider";
                            ClaimErrorLog.Add(oErrorLog);
                        }
                    }

                    if (IsRenderingProvider)
                    {
                        qualifier = "82"; ind = "1"; _type = "Rendering";
                        providerInfo.Append("NM1").Append(ClaimsSettings.SeparatorChar).Append(qualifier).Append(ClaimsSettings.SeparatorChar);
                        providerInfo.Append(ind).Append(ClaimsSettings.SeparatorChar).Append(p.LastName).Append(ClaimsSettings.SeparatorChar);
                        providerInfo.Append(p.FirstName).Append(ClaimsSettings.SeparatorChar).Append(p.MiddleInitial);
                        ClaimUtil.AddSeparatorMultipleTimes(ref providerInfo, 3);
                        providerInfo.Append("XX").Append(ClaimsSettings.SeparatorChar).Append(p.NPI).Append(ClaimsSettings.TerminatorChar);                        
                        TotalSESegmentsCount++;
                        if (string.IsNullOrEmpty(p.NPI))
                        {
                            
                            oErrorLog = new ErrorLog();
                            oErrorLog.Id = TransactionSetControlId;
                            oErrorLog.Error = "NPI is not provided for the " + _type + " Provider";
                            ClaimErrorLog.Add(oErrorLog);
                        }
                        // 2310B - Clearing House might not like this NM1*82
                        if (IsRenderingProvider && p.TaxonomyCode != "")
                        {
                            providerInfo.Append("PRV").Append(ClaimsSettings.SeparatorChar).Append("PE").Append(ClaimsSettings.SeparatorChar);
                            providerInfo.Append("PXC").Append(ClaimsSettings.SeparatorChar).Append(ClaimUtil.GetTaxonomyCode(p.TaxonomyCode)).Append(ClaimsSettings.TerminatorChar);
                            TotalSESegmentsCount++;
                        }
                    }
                }
            }
            catch (System.Exception ex)
            {
                HandleException("GetProviderInfo", ex);
            }
            return providerInfo.ToString();
        }

        /// <summary>
        /// Writes a fixed OI segment: three empty elements, Y, P, one empty element and Y. One
        /// segment is counted.
        /// </summary>
        private static string GetOtherInsuranceSegment(Patient p)
        {
            StringBuilder OISegment = new StringBuilder();

            try
            {
                OISegment.Append("OI");
                ClaimUtil.AddSeparatorMultipleTimes(ref OISegment, 3);
                OISegment.Append("Y").Append(ClaimsSettings.SeparatorChar);
                OISegment.Append("P").Append(ClaimsSettings.SeparatorChar).Append(ClaimsSettings.SeparatorChar);
                OISegment.Append("Y").Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetOtherInsuranceSegment", ex);
            }
            return OISegment.ToString();
        }
       
        /// <summary>
        /// The name segment is always written. The address follows only for the patient or an other
        /// subscriber, and DMG comes last in every case. So a subscriber who is not the patient
        /// gets NM1 and DMG but no N3/N4 from here.
        /// </summary>
        private static string GetDemoInfoString(Patient p, PatientInsuranceInfo pii, 
            bool bIsPatient, bool bIsPatientSubscriber, bool bIsOtherSubscriber)
        {
            StringBuilder DemoString = new StringBuilder();

            DemoString.Append(GetNameSegment(p, pii, bIsPatient, bIsPatientSubscriber, bIsOtherSubscriber));

            if (bIsPatient || bIsOtherSubscriber)
            {
                DemoString.Append(GetAddressSegment(p));
                DemoString.Append(GetDMGSegment(p));
            }
            else
            {
                DemoString.Append(GetDMGSegment(p));
            }

            return DemoString.ToString();
        }

        
        /// <summary>
        /// Builds the name, address and DMG for an other subscriber from the patient record alone,
        /// passing a new PatientInsuranceInfo in place of real insurance data.
        /// </summary>
        private static string GetDemoInfoForOtherInsurance(Patient p, bool bIsPatientSubscriber)
        {
            StringBuilder DemoString = new StringBuilder();

            PatientInsuranceInfo EmptyPii = new PatientInsuranceInfo();
            DemoString.Append(GetNameSegment(p, EmptyPii, false, bIsPatientSubscriber, true));
            DemoString.Append(GetAddressSegment(p));
            DemoString.Append(GetDMGSegment(p));

            TotalSESegmentsCount += 4;

            return DemoString.ToString();
        }
        
        /// <summary>
        /// The entity code is QC only when building the patient who is not a subscriber, and IL
        /// otherwise. Subscriber names, meaning not the patient or the patient who is the
        /// subscriber, also carry MI with the policy number. A missing policy number is logged
        /// together with the chart number.
        /// </summary>
        private static string GetNameSegment(Patient p, PatientInsuranceInfo pii, 
            bool bIsPatient, bool bIsPatientSubscriber, bool bIsOtherSubscriber)
        {
            StringBuilder Name = new StringBuilder();

            try
            {
                Name.Append("NM1").Append(ClaimsSettings.SeparatorChar);
                if (bIsPatient)
                {
                    if (bIsPatientSubscriber || bIsOtherSubscriber)
                    {
                        Name.Append("IL").Append(ClaimsSettings.SeparatorChar);
                    }
                    else
                    {
                        Name.Append("QC").Append(ClaimsSettings.SeparatorChar);
                    }
                }
                else
                {
                    Name.Append("IL").Append(ClaimsSettings.SeparatorChar);
                }


                Name.Append("1").Append(ClaimsSettings.SeparatorChar).Append(p.LastName).Append(ClaimsSettings.SeparatorChar);
                Name.Append(p.FirstName);
                if (!string.IsNullOrEmpty(p.MiddleName))
                {
                    Name.Append(ClaimsSettings.SeparatorChar).Append(p.MiddleName);
                }

                if (!bIsPatient || bIsPatientSubscriber)
                {
                    if (!string.IsNullOrEmpty(p.MiddleName))
                    {
                        // A middle name has already filled one element, so one fewer separator is
                        // added and MI lands in the same element either way.
                        ClaimUtil.AddSeparatorMultipleTimes(ref Name, 3);
                    }
                    else
                    {
                        ClaimUtil.AddSeparatorMultipleTimes(ref Name, 4);
                    }
                    Name.Append("MI").Append(ClaimsSettings.SeparatorChar).Append(pii.PolicyNumber);
                    if (string.IsNullOrEmpty(pii.PolicyNumber))
                    {
                        oErrorLog = new ErrorLog();
                        oErrorLog.Id = TransactionSetControlId;
                        oErrorLog.Error = "Health Plan Id not found for Subscriber Chart# : "+p.ChartNumber;
                        ClaimErrorLog.Add(oErrorLog);
                    }
                }

                Name.Append(ClaimsSettings.TerminatorChar);

                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetNameSegment", ex);
            }
            return Name.ToString();
        }

        /// <summary>
        /// Writes N3 and N4, two segments. A missing Address1, City or ZipCode is logged with the
        /// chart number. A ZIP longer than five characters keeps only its first five, so a
        /// nine-digit ZIP is cut to five digits, but the emptiness check looks at the original
        /// value.
        /// </summary>
        private static string GetAddressSegment(Patient p)
        {
            StringBuilder subscAddress = new StringBuilder();

            try
            {
                subscAddress.Append("N3").Append(ClaimsSettings.SeparatorChar).Append(p.Address1);
                if (string.IsNullOrEmpty(p.Address1))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "Address is not provided for the patient Chart#: "+p.ChartNumber;
                    ClaimErrorLog.Add(oErrorLog);
                }
                if (!string.IsNullOrEmpty(p.Address2))
                {
                    subscAddress.Append(ClaimsSettings.SeparatorChar).Append(p.Address2);                    
                }
                subscAddress.Append(ClaimsSettings.TerminatorChar);
                subscAddress.Append("N4").Append(ClaimsSettings.SeparatorChar).Append(p.City).Append(ClaimsSettings.SeparatorChar);
                if (string.IsNullOrEmpty(p.City))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "City is not provided for the patient Chart#: "+p.ChartNumber;
                    ClaimErrorLog.Add(oErrorLog);
                }
                string zipCode = (p.ZipCode != null && p.ZipCode.Length > 5) ? p.ZipCode.Substring(0, 5) : p.ZipCode;
                subscAddress.Append(p.State).Append(ClaimsSettings.SeparatorChar).Append(zipCode).Append(ClaimsSettings.TerminatorChar);
                if (string.IsNullOrEmpty(p.ZipCode))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "Zip-Code is not provided for the patient Chart#: "+p.ChartNumber;
                    ClaimErrorLog.Add(oErrorLog);
                }
                
                TotalSESegmentsCount += 2;
            }
            catch (System.Exception ex)
            {
                HandleException("GetAddressSegment", ex);
            }
            return subscAddress.ToString();
        }

        /// <summary>
        /// DOB is parsed with DateTime.TryParse under the current culture. An empty DOB leaves
        /// tmpDOB at today's date, while a DOB that fails to parse leaves it at DateTime.MinValue.
        /// The gender code comes from ClaimUtil.GetGender.
        /// </summary>
        private static string GetDMGSegment(Patient p)
        {
            StringBuilder dmgSegment = new StringBuilder();

            try
            {
                DateTime tmpDOB = DateTime.Now;
                if (!string.IsNullOrEmpty(p.DOB))
                {
                    DateTime.TryParse(p.DOB, out tmpDOB);
                }
                dmgSegment.Append("DMG").Append(ClaimsSettings.SeparatorChar).Append("D8").Append(ClaimsSettings.SeparatorChar);
                dmgSegment.Append(ClaimUtil.GetDateString(DateType.YYYYMMDD, tmpDOB)).Append(ClaimsSettings.SeparatorChar).Append(ClaimUtil.GetGender(p.Gender)).Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetDMGSegment", ex);
            }
            return dmgSegment.ToString();
        }

        /// <summary>
        /// Writes one PAT segment holding the code that ClaimUtil.GetRelationshipCode returns for
        /// the relationship text.
        /// </summary>
        private static String GetPatientSegment(string sRelationship)
        {
            StringBuilder Pat = new StringBuilder();

            try
            {
                Pat.Append("PAT").Append(ClaimsSettings.SeparatorChar).Append(ClaimUtil.GetRelationshipCode(sRelationship));
                Pat.Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetPatientSegment", ex);
            }
            return Pat.ToString();
        }

        /// <summary>
        /// SBR02 is 18 unless bIsDependant is set, in which case the code comes from the
        /// insurance's RelationShip. SBR01 comes from ClaimUtil.GetInsuranceType, followed by empty
        /// elements up to the claim filing indicator. bOther does not change the output.
        /// </summary>
        private static String GetSubscribedInsuranceString(PatientInsuranceInfo pii, bool bIsDependant, bool bOther)
        {
            string sRelationship = "18";
            if (bIsDependant)
            {
                sRelationship = ClaimUtil.GetRelationshipCode(pii.RelationShip);
            }
            StringBuilder Ins = new StringBuilder();

            try
            {
                Ins.Append("SBR").Append(ClaimsSettings.SeparatorChar).Append(ClaimUtil.GetInsuranceType(pii.InsuranceType)).Append(ClaimsSettings.SeparatorChar);
                Ins.Append(sRelationship);
                ClaimUtil.AddSeparatorMultipleTimes(ref Ins, 7);
                Ins.Append(pii.ClaimFillingIndicator).Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetSubscribedInsuranceString", ex);
            }
            return Ins.ToString();
        }

        /// <summary>
        /// Writes NM1 PR with the company name, then PI with the insurance's payer id. A missing
        /// payer id is logged with the company name, and the segment is still counted and written.
        /// </summary>
        private static String GetInsuranceInfoString(PatientInsuranceInfo i)
        {
            StringBuilder Ins = new StringBuilder();

            try
            {
                Ins.Append("NM1").Append(ClaimsSettings.SeparatorChar).Append("PR").Append(ClaimsSettings.SeparatorChar);
                Ins.Append("2").Append(ClaimsSettings.SeparatorChar).Append(i.InsuranceComapnyName);
                ClaimUtil.AddSeparatorMultipleTimes(ref Ins, 5);
                Ins.Append("PI").Append(ClaimsSettings.SeparatorChar).Append(i.EmdeonITSId).Append(ClaimsSettings.TerminatorChar);

                if (string.IsNullOrEmpty(i.EmdeonITSId))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "PayerId is not provided for the insurance " + i.InsuranceComapnyName;
                    ClaimErrorLog.Add(oErrorLog);
                }
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetInsuranceInfoString", ex);
            }
            return Ins.ToString();
        }

        /// <summary>
        /// Writes one REF F8 segment with Incno exactly as given.
        /// </summary>
        private static string GetClaimPayerControlNumber(string Incno)
        {
            StringBuilder sClaimIndicator = new StringBuilder();
 
            try
            {
                sClaimIndicator.Append("REF").Append(ClaimsSettings.SeparatorChar).Append("F8").Append(ClaimsSettings.SeparatorChar);
                sClaimIndicator.Append(Incno);
                sClaimIndicator.Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("PayerClaimControlNumber(ICN)", ex);
            }

            return sClaimIndicator.ToString();




        }

        /// <summary>
        /// Writes one REF G1 segment with the client's AuthorizationNum. The caller writes it only
        /// when the value is non-empty.
        /// </summary>
        private static String GetPriorAuthorization(BO.Client c)
        {
            StringBuilder Pri = new StringBuilder();

            try
            {
                Pri.Append("REF").Append(ClaimsSettings.SeparatorChar).Append("G1").Append(ClaimsSettings.SeparatorChar);
                Pri.Append(c.AuthorizationNum);
                Pri.Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;

            }
            catch (System.Exception ex)
            {
                HandleException("GetPriorAuthorization", ex);
            }
            return Pri.ToString();
        }
        /// <summary>
        /// Writes one REF X4 segment with the client's CLIA number. The caller writes it only when
        /// the value is non-empty.
        /// </summary>
        private static String GetCLIANumber(BO.Client c)
        {
            StringBuilder CLIAN = new StringBuilder();

            try
            {
                CLIAN.Append("REF").Append(ClaimsSettings.SeparatorChar).Append("X4").Append(ClaimsSettings.SeparatorChar);
                CLIAN.Append(c.CLIA);
                CLIAN.Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;

            }
            catch (System.Exception ex)
            {
                HandleException("GetCLIANumber", ex);
            }
            return CLIAN.ToString();
        }

        /// <summary>
        /// A parent id of 0 is written as an empty element. For example, (3, 2, 23, 0) writes HL,
        /// 3, 2, 23, 0 joined by SeparatorChar, and (1, 0, 20, 1) writes HL, 1, an empty element,
        /// 20, 1.
        /// </summary>
        private static String GetHLSegmentString(int serailNo, int parentId, int levelCode, int subLevel)
        {
            string sParentId = "";
            if (parentId != 0)
                sParentId = parentId.ToString();

            StringBuilder sbHL = new StringBuilder();

            try
            {
                sbHL.Append("HL").Append(ClaimsSettings.SeparatorChar).Append(serailNo).Append(ClaimsSettings.SeparatorChar);
                sbHL.Append(sParentId).Append(ClaimsSettings.SeparatorChar).Append(levelCode).Append(ClaimsSettings.SeparatorChar);
                sbHL.Append(subLevel).Append(ClaimsSettings.TerminatorChar);
                HLSegmentsCount++;
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetHLSegmentString", ex);
            }
            return sbHL.ToString();
        }

        /// <summary>
        /// Writes NM1 77 with the facility name and NPI, then N3 and N4, counting three segments:
        /// one right after NM1 and two at the end. A missing address, city or ZIP is logged with
        /// the facility name. The NPI is not checked.
        /// </summary>
        private static String GetServiceFacility(BO.Client facility)
        {
            StringBuilder Fac = new StringBuilder();

            try
            {
                string code = "77";
                string entityType = "2";
                Fac.Append("NM1").Append(ClaimsSettings.SeparatorChar).Append(code).Append(ClaimsSettings.SeparatorChar);
                Fac.Append(entityType).Append(ClaimsSettings.SeparatorChar);
                Fac.Append(facility.ClientName);
                ClaimUtil.AddSeparatorMultipleTimes(ref Fac, 5);
                Fac.Append("XX").Append(ClaimsSettings.SeparatorChar);
                Fac.Append(facility.NPI).Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
                Fac.Append("N3").Append(ClaimsSettings.SeparatorChar).Append(facility.Address1);
                if (string.IsNullOrEmpty(facility.Address1))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "Address is not provided for the facility, " + facility.ClientName;
                    ClaimErrorLog.Add(oErrorLog);
                }
                if (!string.IsNullOrEmpty(facility.Address2))
                {
                    Fac.Append(ClaimsSettings.SeparatorChar).Append(facility.Address2);
                }
                Fac.Append(ClaimsSettings.TerminatorChar);
                Fac.Append("N4").Append(ClaimsSettings.SeparatorChar).Append(facility.City).Append(ClaimsSettings.SeparatorChar);
                if (string.IsNullOrEmpty(facility.City))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "City is not provided for the facility, " + facility.ClientName;
                    ClaimErrorLog.Add(oErrorLog);
                }
                Fac.Append(facility.State).Append(ClaimsSettings.SeparatorChar).Append(facility.ZipCode).Append(ClaimsSettings.TerminatorChar);
                if (string.IsNullOrEmpty(facility.ZipCode))
                {
                    oErrorLog = new ErrorLog();
                    oErrorLog.Id = TransactionSetControlId;
                    oErrorLog.Error = "Zip-Code is not provided for the facility, " + facility.ClientName;
                    ClaimErrorLog.Add(oErrorLog);
                }
                TotalSESegmentsCount += 2;
            }
            catch (System.Exception ex)
            {
                HandleException("GetServiceFacility", ex);
            }
            return Fac.ToString();
        }

        /// <summary>
        /// Writes three segments: NM1 41 with the submitter name and id after qualifier 46, PER
        /// with a fixed contact, and NM1 40 with the receiver name and id. The ids and the
        /// submitter name are trimmed, but the receiver name is not.
        /// </summary>
        private static String GetSubmitterSegment()
        {
            StringBuilder sbSubmitter = new StringBuilder();

            try
            {
                sbSubmitter.Append("NM1").Append(ClaimsSettings.SeparatorChar).Append("41").Append(ClaimsSettings.SeparatorChar);
                sbSubmitter.Append("2").Append(ClaimsSettings.SeparatorChar).Append(ClaimsSettings.SubmitterName.Trim());
                ClaimUtil.AddSeparatorMultipleTimes(ref sbSubmitter, 5);
                sbSubmitter.Append("46").Append(ClaimsSettings.SeparatorChar).Append(ClaimsSettings.SubmitterId.Trim()).Append(ClaimsSettings.TerminatorChar);
                sbSubmitter.Append("PER").Append(ClaimsSettings.SeparatorChar).Append("IC").Append(ClaimsSettings.SeparatorChar);
                sbSubmitter.Append("SAMPLE CONTACT").Append(ClaimsSettings.SeparatorChar).Append("TE").Append(ClaimsSettings.SeparatorChar);
                sbSubmitter.Append("5555550100").Append(ClaimsSettings.TerminatorChar);
                sbSubmitter.Append("NM1").Append(ClaimsSettings.SeparatorChar).Append("40").Append(ClaimsSettings.SeparatorChar);
                sbSubmitter.Append("2").Append(ClaimsSettings.SeparatorChar).Append(ClaimsSettings.ReceieverName);
                ClaimUtil.AddSeparatorMultipleTimes(ref sbSubmitter, 5);
                sbSubmitter.Append("46").Append(ClaimsSettings.SeparatorChar).Append(ClaimsSettings.ReceieverId.Trim()).Append(ClaimsSettings.TerminatorChar);

                TotalSESegmentsCount += 3;
            }
            catch (System.Exception ex)
            {
                HandleException("GetSubmitterSegment", ex);
            }
            return sbSubmitter.ToString();
        }

        /// <summary>
        /// BHT01 is 0019, BHT02 is 18 for a reissued claim and 00 otherwise, then come the CCYYMMDD
        /// date and HHMM time, and CH last.
        /// </summary>
        private static string GetBHTHeaderString(DateTime CurrentDatetime, BO.Claim clm)
        {
            StringBuilder sBHT = new StringBuilder();

            try
            {
                sBHT.Append("BHT").Append(ClaimsSettings.SeparatorChar).Append("0019").Append(ClaimsSettings.SeparatorChar);
                if (clm.IsReIssue)
                    sBHT.Append("18");
                else
                    sBHT.Append("00");
                sBHT.Append(ClaimsSettings.SeparatorChar).Append(STHeaderCount).Append(ClaimsSettings.SeparatorChar);
                sBHT.Append(ClaimUtil.GetDateString(DateType.YYYYMMDD, CurrentDatetime)).Append(ClaimsSettings.SeparatorChar);
                sBHT.Append(ClaimUtil.GetTimeString(TimeType.HHMM, CurrentDatetime)).Append(ClaimsSettings.SeparatorChar);
                sBHT.Append("CH").Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetBHTHeaderString", ex);
            }
            return sBHT.ToString();
        }

        /// <summary>
        /// The same TransactionSetControlId closes the set in SE02, so it must not change between
        /// ST and SE for one claim.
        /// </summary>
        private static string GetSTHeaderString()
        {
            StringBuilder sST = new StringBuilder();

            try
            {
                sST.Append("ST").Append(ClaimsSettings.SeparatorChar).Append("837").Append(ClaimsSettings.SeparatorChar);
                sST.Append(TransactionSetControlId).Append(ClaimsSettings.SeparatorChar);
                sST.Append(ClaimsSettings.ProtocolVersion).Append(ClaimsSettings.TerminatorChar);
                TotalSESegmentsCount++;
            }
            catch (System.Exception ex)
            {
                HandleException("GetSTHeaderString", ex);
            }
            return sST.ToString();
        }

        /// <summary>
        /// Each builder rethrows through here with its own name and the original exception as
        /// InnerException, so no builder returns a partial string. The per-claim catch logs only
        /// this outer message, "Error occured in ... function.", with the name filled in.
        /// </summary>
        private static void HandleException(string segment, System.Exception ex)
        {
            throw new System.Exception("Error occured in " + segment + " function.", ex);
        }

        private static string GetSTTrailerString()
        {
            // Incremented first, so SE01 includes SE itself. A set with ST, BHT, three submitter
            // segments, HL, four billing segments, HL, SBR, patient NM1, N3, N4, DMG, payer NM1,
            // CLM, HI, rendering NM1 with no taxonomy code and one service line of four segments
            // gives SE01 = 25.
            TotalSESegmentsCount++;
            StringBuilder sST = new StringBuilder();

            try
            {
                sST.Append("SE").Append(ClaimsSettings.SeparatorChar).Append(TotalSESegmentsCount).Append(ClaimsSettings.SeparatorChar);
                sST.Append(TransactionSetControlId).Append(ClaimsSettings.TerminatorChar);
            }
            catch (System.Exception ex)
            {
                HandleException("GetSTTrailerString", ex);
            }
            return sST.ToString();
        }

        /// <summary>
        /// Writes the HC functional code, the trimmed submitter and receiver ids, the CCYYMMDD
        /// date, the HHMM time, the GS control number, X and the protocol version. It leaves
        /// TotalSESegmentsCount alone because GS lies outside every ST/SE set.
        /// </summary>
        private static string GetGSHeaderString(DateTime CurrentDatetime)
        {
            StringBuilder sbGS = new StringBuilder();

            sbGS.Append("GS").Append(ClaimsSettings.SeparatorChar).Append("HC").Append(ClaimsSettings.SeparatorChar);
            sbGS.Append(ClaimsSettings.SubmitterId.Trim()).Append(ClaimsSettings.SeparatorChar).Append(ClaimsSettings.ReceieverId.Trim()).Append(ClaimsSettings.SeparatorChar);
            sbGS.Append(ClaimUtil.GetDateString(DateType.YYYYMMDD, CurrentDatetime)).Append(ClaimsSettings.SeparatorChar);
            sbGS.Append(ClaimUtil.GetTimeString(TimeType.HHMM, CurrentDatetime)).Append(ClaimsSettings.SeparatorChar);
            sbGS.Append(claim837.GS_Ctrl_Num).Append(ClaimsSettings.SeparatorChar).Append("X").Append(ClaimsSettings.SeparatorChar);
            sbGS.Append(ClaimsSettings.ProtocolVersion).Append(ClaimsSettings.TerminatorChar);

            return sbGS.ToString();
        }

        /// <summary>
        /// GE01 is the number of sets written after drops are subtracted, and GE02 repeats the GS
        /// control number, which must match GS06.
        /// </summary>
        private static string GetGSTrailerString()
        {
            StringBuilder sbGS = new StringBuilder();

            sbGS.Append("GE").Append(ClaimsSettings.SeparatorChar).Append(STHeaderCount).Append(ClaimsSettings.SeparatorChar);
            sbGS.Append(claim837.GS_Ctrl_Num).Append(ClaimsSettings.TerminatorChar);

            return sbGS.ToString();
        }

        /// <summary>
        /// The date here is YYMMDD, unlike the CCYYMMDD used in GS and BHT. After the time come ^
        /// as the repetition separator, version 00501, the ISA control number, acknowledgment flag
        /// 0, the usage indicator from RequestEnvironment, and : as the component separator.
        /// Composites elsewhere use ClaimsSettings.InternalSepChar, so the two must agree.
        /// </summary>
        private static string GetISAHeaderString(DateTime CurrentDatetime)
        {
            StringBuilder sbISA = new StringBuilder();

            sbISA.Append("ISA").Append(ClaimsSettings.SeparatorChar).Append("00").Append(ClaimsSettings.SeparatorChar).Append("          "); //Authorization Indication 00 No Authorization	10 characters of Spaces
            sbISA.Append(ClaimsSettings.SeparatorChar).Append("00").Append(ClaimsSettings.SeparatorChar).Append("          ")
                .Append(ClaimsSettings.SeparatorChar); //Security Info Indication 00 No Security Information.	10 characters of Spaces

            sbISA.Append("ZZ").Append(ClaimsSettings.SeparatorChar).Append(ClaimsSettings.SubmitterId).Append(ClaimsSettings.SeparatorChar);// o send claim directly to Emdeon, this will be EMDEON 'ZZ'; if going through a clearing house, this will be their ID.
            sbISA.Append("ZZ").Append(ClaimsSettings.SeparatorChar).Append(ClaimsSettings.ReceieverId).Append(ClaimsSettings.SeparatorChar);
            sbISA.Append(ClaimUtil.GetDateString(DateType.YYMMDD, CurrentDatetime)).Append(ClaimsSettings.SeparatorChar);
            sbISA.Append(ClaimUtil.GetTimeString(TimeType.HHMM, CurrentDatetime)).Append(ClaimsSettings.SeparatorChar);
            sbISA.Append("^").Append(ClaimsSettings.SeparatorChar).Append("00501").Append(ClaimsSettings.SeparatorChar);
            sbISA.Append(claim837.ISA_Ctrl_Num).Append(ClaimsSettings.SeparatorChar);
            sbISA.Append("0").Append(ClaimsSettings.SeparatorChar).Append(ClaimsSettings.RequestEnvironment).Append(ClaimsSettings.SeparatorChar);
            sbISA.Append(":").Append(ClaimsSettings.TerminatorChar);

            return sbISA.ToString();
        }

        /// <summary>
        /// IEA01 is fixed at 1 because each interchange built here holds exactly one GS group.
        /// IEA02 repeats the ISA control number.
        /// </summary>
        private static string GetISATrailerString()
        {
            StringBuilder sbISA = new StringBuilder();

            sbISA.Append("IEA").Append(ClaimsSettings.SeparatorChar).Append("1").Append(ClaimsSettings.SeparatorChar);
            sbISA.Append(claim837.ISA_Ctrl_Num).Append(ClaimsSettings.TerminatorChar);

            return sbISA.ToString();
        }

        /// <summary>
        /// A null or empty frequency gives "1". Any other value passes through unchanged, so "7"
        /// stays "7".
        /// </summary>
        private static string GetClaimFrequency(string Frequency)
        {
            if (!string.IsNullOrEmpty(Frequency))
            {
                return Frequency;
            }
            return "1";
        }
        /// <summary>
        /// Same one-call pattern: the Claim_DAL is disposed after the list is fetched and before it
        /// is returned.
        /// </summary>
        public IList<ClaimInfo> GetPendingEmdeonNonERAResponseFiles()
        {
            using (IClaim837 objClaimResponse = new Claim_DAL())
            {
                return objClaimResponse.GetPendingEmdeonNonERAResponseFiles();
            }
        }

        /// <summary>
        /// Hands the whole list to the data layer in one call, inside a using block that disposes
        /// the Claim_DAL afterwards.
        /// </summary>
        public void SaveSegregatedResponseDetailsOfNonERA(List<ClaimInfo> objNonERAGetFile)
        {
            using (IClaim837 objClaimRequest = new Claim_DAL())
            {
                objClaimRequest.SaveSegregatedResponseDetailsOfNonERA(objNonERAGetFile);
            }   
        }
        #endregion
    }
}
