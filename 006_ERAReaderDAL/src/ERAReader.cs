/*
 * Writes one parsed RemittanceAdvice and everything under it to the database, and records how the
 * save went. SaveinToDB looks up the client and insurance ids and inserts the header row through a
 * stored procedure on its own SqlConnection. It then uses the shared LINQ data context to insert
 * each claim, its service lines, one payment transaction and any adjustment transactions per line,
 * remark codes, and the provider adjustments, calling SubmitChanges after every row so a generated
 * id can be the foreign key of the next level. Failures are logged and appended to the errorOnSave
 * field, which SaveinToDB resets first and Insert_tbl_Emdeon_ERA also appends to; the final text
 * sets the status passed to UpdateSegregatedResponseAsRead. Save_All_Checks_BeforeError sends a
 * smaller set of header fields to another procedure and returns its output code. Each row is
 * committed on its own, so a failure part way leaves the earlier rows stored.
 */
using System;
using System.Linq;
using JalteTix;
using System.Data.SqlClient;
using System.Data;
using ERAReader.BO;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;

namespace ERAReader.DAL
{
    /// <summary>
    /// Holds one DBDataContext for its whole life, used by SaveinToDB for every claim-level and
    /// adjustment insert; the two stored-procedure methods open their own connections instead. The
    /// context is released only in Dispose, so callers should wrap an instance in using or call
    /// Dispose after the last save. The errorOnSave field is per instance and is overwritten by
    /// each SaveinToDB call, so one instance should not run two saves at the same time.
    /// </summary>
    public class ERAReader : IERAReader, IDisposable
    {
        // The DBDataContext will be our Data Access Layer
        private readonly DBDataContext _dataContext;
        /// <summary>
        /// Collects error text for the current SaveinToDB call. It is emptied at the start of that
        /// method and grows through the header insert, claim, service line and provider adjustment
        /// catches, each piece prefixed with " | ". Any non-empty value at the end gives error
        /// status 1.
        /// </summary>
        string errorOnSave;
        ClientType Ctype =new ClientType();
        /// <summary>
        /// Separator for the fallback patient lookup: the part of the patient control number before
        /// the first "Z-" is tried as a chart number when the first lookup gives 0.
        /// </summary>
        string[] stringSeparators = new string[] { "Z-" };

        public ERAReader()
        {
            // The connection string is the static DBDataContext.ConnectionString, the same one the
            // stored-procedure methods and the logger use, so all writes from this class go to one
            // database.
            _dataContext = new DBDataContext(DBDataContext.ConnectionString);
        }

        /// <summary>
        /// Disposes the data context only; the stored-procedure methods close their own connections
        /// in their finally blocks, so nothing else is held between calls.
        /// </summary>
        public void Dispose()
        {
            // perform object cleanup here
            _dataContext.Dispose();
        }

        #region Save ERA

        /// <summary>
        /// Save ERA data in DB
        /// </summary>
        /// <param name="ERA"></param>
        public void SaveinToDB(RemittanceAdvice ERA, decimal dSegId)
        {   
           // Must be cleared before Insert_tbl_Emdeon_ERA runs, because that method appends its
           // failure text to the same field; without the reset, text from a previous save on this
           // instance would carry over and mark this segment as failed.
           errorOnSave ="";
            int eraId;
            // Stays 0 when none of the three lookups below finds the client, and that 0 is still
            // sent to the header insert and to the final status update.
            decimal iClientId = 0;
            try
            {
                // This entity is never inserted through the context; it only carries the resolved
                // ClientId and N_InsuranceId, which are passed to the header procedure and reused
                // as the client for the patient and provider lookups.
                tbl_Emdeon_ERA objERA = new tbl_Emdeon_ERA();

                var objClient=new Client();
                // fetching the client Id from the check details
                iClientId = objClient.GetClientIdFromTaxid(Cryptography.Encrypt(ERA.PayeeInformation.TaxId));
                // The client is looked up by the encrypted payee tax id, first in client records
                // and then in provider settings and provider insurance settings. 0 means not found
                // at each step, and the next step runs only while the id is still 0.
                if (iClientId == 0)
                {
                    iClientId = objClient.GetClientIdFromProviderSetting(Cryptography.Encrypt(ERA.PayeeInformation.TaxId));
                }

                // Identify ClientID from ProviderInsuranceSetting
                if (iClientId == 0)
                {
                    iClientId = objClient.GetClientIdFromProviderInsranceSetting(Cryptography.Encrypt(ERA.PayeeInformation.TaxId));
                }
                  
                // fetching InsuranceID
                objERA.ClientId = iClientId;
                var objIncurance=new Insurance();
                // The insurance is matched on payer name, additional payer id and CHouse together;
                // whatever value the lookup returns is stored unchanged and later converted to int
                // for the header insert.
                objERA.N_InsuranceId = objIncurance.GetInsuranceIdByPayerId(ERA.PayerInformation.Name, ERA.PayerInformation.Additional_Payer_Id, ERA.CHouse);
                

                // Inserts the header row and returns its new id, or 0 when the procedure gives no
                // positive id or throws. eraId 0 skips both the claim and the provider adjustment
                // sections, but the status update below still runs, with error status 1 only if
                // the insert threw and left text in errorOnSave.
                eraId = Insert_tbl_Emdeon_ERA(ERA, dSegId, Convert.ToInt32(objERA.ClientId), Convert.ToInt32(objERA.N_InsuranceId));
               
                    // claim
                if (ERA.ClaimPayment != null && eraId > 0)
                {
                    // This try wraps the whole claim loop: an exception not caught inside a claim,
                    // for example from the patient id fallback, ends processing of all remaining
                    // claims, while provider adjustments and the status update still run.
                    try
                    {
                        foreach (ClaimPaymentInformation claimPayment in ERA.ClaimPayment)
                        {
                            // structure claim and store in the db, otherwise we have a subclass containing the claim info
                            tbl_Emdeon_ERA_Claim objClaim = new tbl_Emdeon_ERA_Claim();
                            // The control number is stored unchanged; the patient lookups below
                            // only read pieces of it.
                            objClaim.Patient_Control_Number = claimPayment.Patient_Control_Number;
                            
                            #region Fetching Patient Ids

                            // Links the claim row to the header row inserted above; eraId is known
                            // to be positive here.
                            objClaim.N_ERA_Idf = eraId;

                            // patient info
                            // Get EncounterId
                            try
                            {
                                // Any value Convert.ToDecimal cannot turn into a decimal is stored
                                // as 0 rather than failing the claim.
                                objClaim.Claim837_Det_Id = Convert.ToDecimal(claimPayment.Claim837_Det_Id);
                            }
                            catch
                            {
                                objClaim.Claim837_Det_Id = 0;
                            }

                            objClaim.Status_Code = claimPayment.Status_Code;
                            // The claim number is always written as an empty string; no input
                            // value is copied into it.
                            objClaim.Claim_Number = "";
                            objClaim.Charge_Amount = claimPayment.Charge_Amount;
                            objClaim.Payment_Amount = claimPayment.Payment_Amount;
                            objClaim.Coverage_Amount = claimPayment.Coverage_Amount;

                            objClaim.Filing_Code = claimPayment.Filing_Code;
                            objClaim.Payer_Control_Number = claimPayment.Payer_Control_Number;
                            objClaim.Place_Of_Service = claimPayment.Place_Of_Service;
                            objClaim.Frequence_Code = claimPayment.Frequence_Code;

                            objClaim.Patient_First_Name = claimPayment.Patient_First_Name;
                            objClaim.Patient_Last_Name = claimPayment.Patient_Last_Name;

                            objClaim.Patient_Identification_Type = claimPayment.Patient_Identification_Type;
                            // patient Id                            
                            var objPatient = new Patient();
                            // Patient lookup uses the client id and a chart number taken from the
                            // control number. With a dash, only the second dash-separated piece is
                            // used: "AB-1001-7" gives "1001". Without a dash the whole value is
                            // used.
                            try
                            {
                                if (claimPayment.Patient_Control_Number.Contains('-'))
                                {
                                    objClaim.N_Patient_Id = objPatient.GetPatientIdFromChart(Convert.ToDecimal(objERA.ClientId), claimPayment.Patient_Control_Number.Split('-').GetValue(1).ToString());
                                }
                                else
                                {
                                    objClaim.N_Patient_Id = objPatient.GetPatientIdFromChart(Convert.ToDecimal(objERA.ClientId), claimPayment.Patient_Control_Number.ToString());
                                }
                            }
                            catch
                            {
                                // If the chart lookup throws, the control number itself is parsed
                                // as the patient id, so "1001" gives 1001. A value that is not a
                                // decimal number, such as "AB-1001", makes decimal.Parse throw;
                                // that exception is not caught here and reaches the catch around
                                // the claim loop.
                                objClaim.N_Patient_Id = decimal.Parse(claimPayment.Patient_Control_Number);
                            }

                            // When the lookup returned 0, one more attempt uses the text before
                            // the first "Z-": "1001Z-7" gives "1001". With no "Z-" present the
                            // whole control number is tried again. An exception here also goes to
                            // the claim-loop catch.
                            if (objClaim.N_Patient_Id == 0 && objClaim.N_Patient_Id!=null)
                            {
                                objClaim.N_Patient_Id = objPatient.GetPatientIdFromChart(Convert.ToDecimal(objERA.ClientId), claimPayment.Patient_Control_Number.Split(stringSeparators, StringSplitOptions.None).GetValue(0).ToString());
                            
                            }

                            // The input Patient_Id is kept as text here, separate from the
                            // resolved N_Patient_Id above.
                            objClaim.Patient_Identificaton = claimPayment.Patient_Id;


                            // insured person
                            objClaim.Insured_First_Name = claimPayment.Insured_First_Name;
                            objClaim.Insured_Last_Name = claimPayment.Insured_Last_Name;
                            objClaim.Insured_Identification_Type = claimPayment.Insured_Identification_Type;
                            objClaim.Insured_Identificaton = claimPayment.Insured_Id;

                            // patient group number
                            objClaim.Patient_Group_Number = claimPayment.Patient_Group_Number;

                            // Enhanced MAO Response :: 
                            objClaim.Corrected_Patient_Insured_First_Name = claimPayment.Changed_First_Name;
                            objClaim.Corrected_Patient_Insured_Last_Name = claimPayment.Changed_Last_Name;
                            // A corrected id of "0" is treated as no correction and the field is
                            // left unset; any other value, null included, is copied.
                            if (claimPayment.Changed_Id != "0")
                            {
                                objClaim.Corrected_Patient_Insured_Identification = claimPayment.Changed_Id;
                            }


                            objClaim.Coverage_Contract_Code = claimPayment.Coverage_Contract_Code;

                            // Rendering provider name & Tax Id 
                            objClaim.Service_Provider_NPI = claimPayment.Service_Provider_NPI;
                            objClaim.Service_Provier_TaxId = claimPayment.Service_Provier_TaxId;
                            objClaim.Service_Provier_First_Name = claimPayment.Service_Provier_First_Name;
                            objClaim.Service_Provier_Last_Name = claimPayment.Service_Provier_Last_Name;

                            // received date
                            if (claimPayment.Received_Date != null)
                            {
                                // Each optional date in this block is copied only when it has a
                                // value; otherwise the entity property keeps the default the
                                // entity gives it.
                                objClaim.Received_Date = claimPayment.Received_Date.Value;
                            }

                            // statement date
                            if (claimPayment.Statement_FromDate != null)
                            {
                                objClaim.Statement_FromDate = claimPayment.Statement_FromDate.Value;
                            }

                            if (claimPayment.Statement_ToDate != null)
                            {
                                objClaim.Statement_ToDate = claimPayment.Statement_ToDate.Value;
                            }

                            // Crossover carrier id
                            objClaim.CrossOver_Carrier_Id = claimPayment.CrossOver_Carrier_Id;
                            objClaim.CrossOver_Carrier_Name = claimPayment.CrossOver_Carrier_Name;

                            //Coverage expire date
                            if (claimPayment.Coverage_Expiring_Date != null)
                            {
                                objClaim.Coverage_Expiring_Date = claimPayment.Coverage_Expiring_Date.Value;
                            }

                            // Communication numbers
                            objClaim.Communication_Type = claimPayment.Communication_Type;
                            objClaim.Communication_Number = claimPayment.Communication_Number;

                            // Interest
                            objClaim.Interest_Amount = claimPayment.Intrest_Amount;
                            objClaim.Discount_Amount = claimPayment.Discount_Amount;

                            #endregion Fetching Patient Ids


                            // The claim is submitted on its own before any service line, so the id
                            // set by the insert is on objClaim when the service rows set their
                            // foreign key. The row is committed at this point and stays even if
                            // its service lines fail below.
                            _dataContext.tbl_Emdeon_ERA_Claims.InsertOnSubmit(objClaim);
                            _dataContext.SubmitChanges();

                            // claim service
                            try
                            {
                                // Service lines of one claim share this try: the first failure
                                // stops the remaining lines, transactions and remarks of this
                                // claim, but rows already submitted remain.
                                foreach (ServicePaymentInformation servicePayment in claimPayment.ServiceInformation)
                                {
                                    // structure claim and store in the db, otherwise we have a subclass containing the claim info
                                    tbl_Emdeon_ERA_ClaimService objServices = new tbl_Emdeon_ERA_ClaimService();
                                    // Depends on the SubmitChanges above having filled in the
                                    // claim id.
                                    objServices.N_ERAClaim_IdF = objClaim.N_ERAClaim_Id;
                                    objServices.Procedure_Code = servicePayment.Procedure_Code;
                                    objServices.Units = servicePayment.Units;

                                    // service date
                                    if (servicePayment.Service_StartDate != null)
                                    {
                                        objServices.Service_Date_From = servicePayment.Service_StartDate.Value;
                                    }

                                    if (servicePayment.Service_EndDate != null)
                                    {
                                        objServices.Service_Date_To = servicePayment.Service_EndDate;
                                    }

                                    objServices.Charge_Amount = servicePayment.Charge_Amount;
                                    objServices.Allowed_Amount = servicePayment.Allowed_Amount;
                                    objServices.Line_Item_Control_Number = servicePayment.Line_Item_Control_Number;
                                    objServices.Modifiers = servicePayment.Modifiers;

                                    // Submitted before the transactions and remarks, which all
                                    // reference N_Service_Id.
                                    _dataContext.tbl_Emdeon_ERA_ClaimServices.InsertOnSubmit(objServices);
                                    _dataContext.SubmitChanges();

                                    // Each service line gets exactly one PAY transaction holding
                                    // its payment amount, written even when that amount is zero.
                                    tbl_Emdeon_ERA_ClaimService_Transaction objTransaction = new tbl_Emdeon_ERA_ClaimService_Transaction();
                                    objTransaction.N_Service_Idf = objServices.N_Service_Id;
                                    objTransaction.VC_Type = "PAY";
                                    objTransaction.Amount = servicePayment.Payment_Amount;
                                    _dataContext.tbl_Emdeon_ERA_ClaimService_Transactions.InsertOnSubmit(objTransaction);
                                    _dataContext.SubmitChanges();

                                    // adjustment payment
                                    foreach (ServiceAdjustment serviceAdjustment in servicePayment.Adjustment)
                                    {
                                        // Then one ADJ transaction per adjustment, with its group
                                        // code, reason code and amount; for example two
                                        // adjustments give three transaction rows for the line,
                                        // one PAY and two ADJ.
                                        objTransaction = new tbl_Emdeon_ERA_ClaimService_Transaction();
                                        objTransaction.N_Service_Idf = objServices.N_Service_Id;
                                        objTransaction.VC_Type = "ADJ";
                                        objTransaction.VC_Group_Code = serviceAdjustment.Group_Code;
                                        objTransaction.VC_Reason_Code = serviceAdjustment.Reason_Code;
                                        objTransaction.Amount = serviceAdjustment.Amount;
                                        _dataContext.tbl_Emdeon_ERA_ClaimService_Transactions.InsertOnSubmit(objTransaction);
                                        _dataContext.SubmitChanges();
                                    }

                                    // Remark codes
                                    foreach (HealthCareRemarks remarks in servicePayment.CareRemarkCodes)
                                    {
                                        // One remark row per remark code, linked to the same
                                        // service id; repeated codes in the input are stored as
                                        // separate rows.
                                        tbl_Emdeon_ERA_ClaimService_HC_Remark objHCRemrks = new tbl_Emdeon_ERA_ClaimService_HC_Remark();
                                        objHCRemrks.N_Service_Idf = objServices.N_Service_Id;
                                        objHCRemrks.VC_Remark_Code = remarks.Remark_Code;
                                        
                                        _dataContext.tbl_Emdeon_ERA_ClaimService_HC_Remarks.InsertOnSubmit(objHCRemrks);
                                        _dataContext.SubmitChanges();

                                    }
                                }
                            }
                            catch (Exception ex)
                            {
                                // A failure while saving service lines stops the remaining lines
                                // of this claim only, and the loop moves on to the next claim. It
                                // is logged and added to errorOnSave, so it sets the error status.
                                String sDesc = ex.Message + ex.StackTrace;
                                LogErrorsInDB("ERROR SAVING ERA(1) : " + sDesc, SourceType.Other, "ERA Reader");
                                errorOnSave = errorOnSave + " | On Insert ERA Claim Service Details " + sDesc;
                            }
                        }
                    }
                    catch (Exception e)
                    {
                        // Reached for failures outside a service line, such as the claim insert or
                        // the patient id fallback. Processing of the remaining claims stops, the
                        // text goes into errorOnSave, and execution continues with the provider
                        // adjustments.
                        var sDesc = e.Message + e.StackTrace;
                        LogErrorsInDB("ERROR SAVING ERA(2) : " + sDesc, SourceType.Other, "ERA Reader");
                        errorOnSave = errorOnSave + " | On Insert ERA Claim Details " + sDesc;
                    }
                     
                }

                // provider adjustment
                if (ERA.ProviderAdjustments != null && eraId > 0)
                {
                    // As with claims, one try covers the whole loop, so the first failing
                    // adjustment stops the rest; those already submitted stay.
                    try
                    {
                        foreach (ProviderAdjustment providerAdjustment in ERA.ProviderAdjustments)
                        {
                            tbl_ProviderAdjustment objPAdjustment = new tbl_ProviderAdjustment();
                            // Every adjustment row is tied to the header id and keeps the plain
                            // NPI text; only the lookups below use the encrypted form.
                            objPAdjustment.N_ERAIDF = eraId;
                            objPAdjustment.VC_ProviderNPI = providerAdjustment.ProviderNPI;
                            // With no NPI, no provider lookup is done and VC_ProviderID keeps its
                            // default.
                            if (providerAdjustment.ProviderNPI != null)
                            {
                                // fetch ProviderID from NPI
                                var objProvider = new Provider();

                                decimal ClinicId = Convert.ToDecimal(objERA.ClientId);
                                var ProvNPIEncrypted = Cryptography.Encrypt(providerAdjustment.ProviderNPI);

                                try
                                {
                                    // The provider is searched within the resolved client by
                                    // encrypted NPI. Three outcomes: a non-zero id is stored; a
                                    // zero id with an NPI that belongs to the client itself stores
                                    // 0; a zero id with any other NPI leaves VC_ProviderID at its
                                    // default.
                                    var ProviderId = objProvider.GetProviderIdFromNPI(ClinicId, ProvNPIEncrypted);
                                    if (ProviderId != 0)
                                    {
                                        objPAdjustment.VC_ProviderID = ProviderId;
                                    }
                                    else
                                    {
                                        // NPI belongs to the clinic itself, capture the amount at clinic level
                                        var objClinic = new Client();
                                        if (objClinic.IsClientNPI(ClinicId, ProvNPIEncrypted))
                                        {
                                            objPAdjustment.VC_ProviderID = 0;
                                        }
                                    }
                                }
                                catch
                                {
                                    // A failure in either lookup stores 0 instead of failing the
                                    // adjustment.
                                    objPAdjustment.VC_ProviderID = 0;
                                }
                            }
                            // The six reason code, identifier and amount slots are copied as they
                            // are, empty slots included, with no check that any slot is filled.
                            objPAdjustment.SDT_FiscalPeriod = providerAdjustment.FiscalPeriodDate;
                            objPAdjustment.VC_AdjustmentReasonCode1 = providerAdjustment.AdjustmentReasonCode1;
                            objPAdjustment.VC_ProviderAdjustmenIdentifier1 = providerAdjustment.ProviderAdjustmenIdentifier1;
                            objPAdjustment.Monetary_Amount1 = providerAdjustment.Monetary_Amount1;
                            objPAdjustment.VC_AdjustmentReasonCode2 = providerAdjustment.AdjustmentReasonCode2;
                            objPAdjustment.VC_ProviderAdjustmenIdentifier2 = providerAdjustment.ProviderAdjustmenIdentifier2;
                            objPAdjustment.Monetary_Amount2 = providerAdjustment.Monetary_Amount2;
                            objPAdjustment.VC_AdjustmentReasonCode3 = providerAdjustment.AdjustmentReasonCode3;
                            objPAdjustment.VC_ProviderAdjustmenIdentifier3 = providerAdjustment.ProviderAdjustmenIdentifier3;
                            objPAdjustment.Monetary_Amount3 = providerAdjustment.Monetary_Amount3;
                            objPAdjustment.VC_AdjustmentReasonCode4 = providerAdjustment.AdjustmentReasonCode4;
                            objPAdjustment.VC_ProviderAdjustmenIdentifier4 = providerAdjustment.ProviderAdjustmenIdentifier4;
                            objPAdjustment.Monetary_Amount4 = providerAdjustment.Monetary_Amount4;
                            objPAdjustment.VC_AdjustmentReasonCode5 = providerAdjustment.AdjustmentReasonCode5;
                            objPAdjustment.VC_ProviderAdjustmenIdentifier5 = providerAdjustment.ProviderAdjustmenIdentifier5;
                            objPAdjustment.Monetary_Amount5 = providerAdjustment.Monetary_Amount5;
                            objPAdjustment.VC_AdjustmentReasonCode6 = providerAdjustment.AdjustmentReasonCode6;
                            objPAdjustment.VC_ProviderAdjustmenIdentifier6 = providerAdjustment.ProviderAdjustmenIdentifier6;
                            objPAdjustment.Monetary_Amount6 = providerAdjustment.Monetary_Amount6;

                            // Each adjustment is committed separately.
                            _dataContext.tbl_ProviderAdjustments.InsertOnSubmit(objPAdjustment);
                            _dataContext.SubmitChanges();
                        }
                    }
                    catch (Exception e)
                    {
                        // Logged directly through Logger with "SaveERA" as the user; only the
                        // message, without the stack trace, goes into errorOnSave, unlike the
                        // claim catches.
                        Logger.LogToDB(DBDataContext.ConnectionString, JalteTix.MessageType.Error, "ERROR SAVING ERA(3) : " + e.Message + " " + e.StackTrace, SourceType.Other, "SaveERA", DateTime.Now, true);
                        errorOnSave = errorOnSave + " | On Saving Provider Adjustments " + e.Message;
                    }
                }


                #region Update segregated response table
                // update segregated table
                int ERA_ERROR_STATUS = 0;
                
                // Any text in errorOnSave, from the header insert, claims, service lines or provider
                // adjustments, gives status 1.
                if (errorOnSave.Length > 0)
                {
                    ERA_ERROR_STATUS = 1;
                }
                // Runs whenever the try reaches this point, even with eraId 0, so the segment is
                // updated with status 0 or 1, the collected error text, the user, the client id
                // and the header id.
                var objClaim1 = new Claim();
                objClaim1.UpdateSegregatedResponseAsRead(dSegId, ERA_ERROR_STATUS, ERA.UserID, iClientId, errorOnSave, eraId);
                #endregion


            }
            catch (Exception e)
            {
              // Anything thrown outside the inner catches, for example a missing PayeeInformation
              // or PayerInformation, or a failure in the status update itself, is only logged; the
              // segment is then not updated, and the caller receives no exception.
              var sDesc = e.Message + " " + e.StackTrace;
                Logger.LogToDB(DBDataContext.ConnectionString, JalteTix.MessageType.Error, "ERROR SAVING ERA(4) : " + sDesc, SourceType.Other, "SaveERA", DateTime.Now, true);
            }
        }

        /// <summary>
        /// Error logging into DB
        /// </summary>
        /// <param name="sDesc"></param>
        /// <param name="src"></param>
        /// <param name="sUser"></param>
        public void LogErrorsInDB(string sDesc, SourceType src, string sUser)
        {
            // Writes one error entry stamped with the current local time; sUser goes in the slot
            // where the other calls in this file pass "SaveERA".
            Logger.LogToDB(DBDataContext.ConnectionString, JalteTix.MessageType.Error, sDesc, src, sUser, DateTime.Now, true);
        }

        /// <summary>
        /// Save data in tbl_Emdeon_ERA
        /// SP : prc_Insert_tbl_Emdeon_ERA
        /// </summary>
        /// <param name="ERA"></param>
        /// <param name="dSegId"></param>
        /// <returns></returns>
        public int Insert_tbl_Emdeon_ERA(RemittanceAdvice ERA,decimal dSegId,int ClientId,int InsuranceId)
        {
            // Uses its own connection, separate from the data context, so the header insert
            // commits independently of the claim rows written later through the context.
            SqlConnection sqlCon = new SqlConnection(DBDataContext.ConnectionString);
            int result = 0;
            try
            {
               var cmd = new SqlCommand();
                cmd.Connection = sqlCon;
                // A timeout of 0 lets the procedure run without a time limit.
                cmd.CommandTimeout = 0;
                cmd.CommandType = CommandType.StoredProcedure;
                cmd.CommandText = "prc_Insert_tbl_Emdeon_ERA";
                sqlCon.Open();
                
                #region Database Params

                // The segment id is converted to int with rounding to the nearest integer, ties to
                // even (12.5 becomes 12); a value beyond the int range throws and the catch
                // returns 0.
                cmd.Parameters.Add("@N_Seg_Id",SqlDbType.Int).Value = Convert.ToInt32(dSegId);
                cmd.Parameters.Add("@VC_Financial_Handling_Code", SqlDbType.VarChar, 5).Value = ERA.Financial_Handling_Code;
                cmd.Parameters.Add("@Payment_Amount", SqlDbType.Decimal).Value = ERA.Payment_Amount;
                cmd.Parameters.Add("@Credit_Debit_Flag", SqlDbType.VarChar, 1).Value = ERA.Credit_Debit_Flag;
                cmd.Parameters.Add("@Payment_Method_Code", SqlDbType.VarChar, 10).Value = ERA.Payment_Method_Code;
                cmd.Parameters.Add("@Payer_Bank_ABA_Routing_Number", SqlDbType.VarChar, 50).Value = ERA.Payer_Bank_ABA_Routing_Number;
                cmd.Parameters.Add("@Payer_Account_Number", SqlDbType.VarChar, 50).Value = ERA.Payer_Account_Number;
                cmd.Parameters.Add("@Payee_Bank_ABA_Routing_Number", SqlDbType.VarChar, 50).Value = ERA.Payee_Bank_ABA_Routing_Number;
                cmd.Parameters.Add("@Payee_Account_Number", SqlDbType.VarChar, 50).Value = ERA.Payee_Account_Number;
                cmd.Parameters.Add("@Version_Number", SqlDbType.VarChar, 100).Value =ERA.Version_Number;
                // A missing date is sent as DBNull; a present date must fit the SmallDateTime
                // range or execution fails and the catch returns 0.
                if (ERA.Payment_Effective_Date != null)
                {
                    cmd.Parameters.Add("@Payment_Effective_Date", SqlDbType.SmallDateTime).Value = ERA.Payment_Effective_Date ;
                }
                else
                {
                    cmd.Parameters.Add("@Payment_Effective_Date", SqlDbType.SmallDateTime).Value = DBNull.Value;     
                }
                cmd.Parameters.Add("@EFT_Check_Reference_Number", SqlDbType.VarChar, 50).Value = ERA.EFT_Check_Reference_Number;
                cmd.Parameters.Add("@Payers_Tin", SqlDbType.VarChar, 50).Value = ERA.Payers_Tin;
                cmd.Parameters.Add("@Receiver_Identification", SqlDbType.VarChar, 50).Value = ERA.Receiver_Identification;

                // payment date
                if (ERA.Production_Date != null)
                {
                    cmd.Parameters.Add("@Production_Date", SqlDbType.SmallDateTime).Value = ERA.Production_Date.Value;
                }
                else
                {
                    cmd.Parameters.Add("@Production_Date", SqlDbType.SmallDateTime).Value = DBNull.Value;
                }

                // payer information
                cmd.Parameters.Add("@Payer_Id", SqlDbType.VarChar, 50).Value = ERA.PayerId;
                cmd.Parameters.Add("@VC_PR_Name", SqlDbType.VarChar, 200).Value =ERA.PayerInformation.Name ;
                cmd.Parameters.Add("@Medicaid_Service_PlanID", SqlDbType.VarChar, 50).Value = ERA.PayerInformation.Medicaid_Service_PlanID;
                cmd.Parameters.Add("@VC_PR_Address1", SqlDbType.VarChar, 100).Value = ERA.PayerInformation.Address1;
                cmd.Parameters.Add("@VC_PR_Address2", SqlDbType.VarChar, 100).Value = ERA.PayerInformation.Address2;
                cmd.Parameters.Add("@PR_City", SqlDbType.VarChar, 50).Value = ERA.PayerInformation.City;
                cmd.Parameters.Add("@PR_State", SqlDbType.VarChar, 50).Value = ERA.PayerInformation.State;
                cmd.Parameters.Add("@PR_ZipCode", SqlDbType.VarChar, 50).Value =ERA.PayerInformation.ZipCode;
                cmd.Parameters.Add("@Additional_Payer_Id", SqlDbType.VarChar, 50).Value = ERA.PayerInformation.Additional_Payer_Id;
                cmd.Parameters.Add("@PR_Business_Contact_Name", SqlDbType.VarChar, 100).Value = ERA.PayerInformation.Business_Contact_Name;
                cmd.Parameters.Add("@PR_Business_Contact_Type", SqlDbType.VarChar, 10).Value =ERA.PayerInformation.Business_Contact_Type;
                cmd.Parameters.Add("@PR_Business_Contact_number", SqlDbType.VarChar, 50).Value = ERA.PayerInformation.Business_Contact_Number;
                cmd.Parameters.Add("@PR_Technical_Contact_Name", SqlDbType.VarChar, 100).Value = ERA.PayerInformation.Technical_Contact_Name;
                cmd.Parameters.Add("@PR_Technical_Contact_Type", SqlDbType.VarChar,10).Value = ERA.PayerInformation.Technical_Contact_Type;
                cmd.Parameters.Add("@PR_Technical_Contact_Number", SqlDbType.VarChar, 50).Value = ERA.PayerInformation.Technical_Contact_Number;
                cmd.Parameters.Add("@PR_WebSite", SqlDbType.VarChar, 50).Value = ERA.PayerInformation.WebSite;

                // payee information
                cmd.Parameters.Add("@PE_Name", SqlDbType.VarChar, 200).Value =ERA.PayeeInformation.Name;
                cmd.Parameters.Add("@PE_NPI", SqlDbType.VarChar, 50).Value = ERA.PayeeInformation .NPI;
                cmd.Parameters.Add("@PE_Address_1", SqlDbType.VarChar, 100).Value = ERA.PayeeInformation.Address1;
                cmd.Parameters.Add("@PE_Address_2", SqlDbType.VarChar, 100).Value =ERA.PayeeInformation.Address2;
                cmd.Parameters.Add("@PE_City", SqlDbType.VarChar, 50).Value =ERA.PayeeInformation.City;
                cmd.Parameters.Add("@PE_State", SqlDbType.VarChar, 50).Value = ERA.PayeeInformation.State;
                cmd.Parameters.Add("@PE_ZipCode", SqlDbType.VarChar, 50).Value =ERA.PayeeInformation.ZipCode;
                cmd.Parameters.Add("@PE_TaxID", SqlDbType.VarChar, 50).Value = ERA.PayeeInformation.TaxId;
                cmd.Parameters.Add("@Payment_Delivery_Mode", SqlDbType.VarChar, 50).Value = ERA.PayeeInformation.Payment_Delivery_Mode;
                cmd.Parameters.Add("@Delivery_Name", SqlDbType.VarChar, 100).Value =ERA.PayeeInformation.Delivery_Name;
                cmd.Parameters.Add("@Delivery_Number", SqlDbType.VarChar, 50).Value =ERA.PayeeInformation.Delivery_Number;

                // ClientId and InsuranceId

                cmd.Parameters.Add("@ClientId", SqlDbType.Int).Value = ClientId;
                // These are the ids resolved by SaveinToDB, already converted to int.
                cmd.Parameters.Add("@N_InsuranceId", SqlDbType.Int).Value = InsuranceId;

                // CHouse is the same value used in the insurance lookup.
                cmd.Parameters.Add("@CHouse", SqlDbType.VarChar, 50).Value = ERA.CHouse;
                #endregion


                // The procedure's first result column is unboxed to int; a positive value is
                // returned as the new header id, and zero or a negative value becomes 0. A result
                // that is not a boxed int, or no result at all, makes the cast throw and the catch
                // returns 0.
                result =(int) cmd.ExecuteScalar();
                return result > 0 ? result : 0;
            }
            catch (Exception ex)
            {
                // The failure is logged with its stack trace and appended to the shared
                // errorOnSave, which is how SaveinToDB comes to report status 1 for a header that
                // was not inserted.
                LogErrorsInDB(ex.Message + " :"+ ex.StackTrace, SourceType.Other, "ERA Reader");
                errorOnSave = errorOnSave + " | On Insert into ERA Check details " + ex.Message;
                return 0;
            }
            finally
            {
                // Close runs on success and failure alike, so each call releases its connection.
                if (sqlCon != null)
                {
                    sqlCon.Close();
                }
            }
        }

        /// <summary>
        /// Save data in ERA Table befor error occurs
        /// </summary>
        /// <param name="ERA"></param>
        /// <param name="dSegId"></param>
        /// <returns></returns>
        public int Save_All_Checks_BeforeError(RemittanceAdvice ERA, decimal dSegId)
        {
            // Sends only the check-level fields plus the payer id and name, with no payee data and
            // no client or insurance ids, to a different procedure, and returns the procedure's
            // @RST output. Unlike Insert_tbl_Emdeon_ERA it leaves errorOnSave untouched and does
            // not use the data context.
            SqlConnection sqlCon = new SqlConnection(DBDataContext.ConnectionString);
            int result = 0;
            try
            {
                var cmd = new SqlCommand();
                cmd.Connection = sqlCon;
                cmd.CommandTimeout = 0;
                cmd.CommandType = CommandType.StoredProcedure;
                cmd.CommandText = "prc_Save_All_Checks_BeforeError";
                sqlCon.Open();

                #region Database Params

                cmd.Parameters.Add("@N_Seg_Id", SqlDbType.Int).Value = Convert.ToInt32(dSegId);
                cmd.Parameters.Add("@VC_Financial_Handling_Code", SqlDbType.VarChar, 5).Value = ERA.Financial_Handling_Code;
                cmd.Parameters.Add("@Payment_Amount", SqlDbType.Decimal).Value = ERA.Payment_Amount;
                cmd.Parameters.Add("@Credit_Debit_Flag", SqlDbType.VarChar, 1).Value = ERA.Credit_Debit_Flag;
                cmd.Parameters.Add("@Payment_Method_Code", SqlDbType.VarChar, 10).Value = ERA.Payment_Method_Code;
                cmd.Parameters.Add("@Payer_Bank_ABA_Routing_Number", SqlDbType.VarChar, 50).Value = ERA.Payer_Bank_ABA_Routing_Number;
                cmd.Parameters.Add("@Payer_Account_Number", SqlDbType.VarChar, 50).Value = ERA.Payer_Account_Number;
                cmd.Parameters.Add("@Payee_Bank_ABA_Routing_Number", SqlDbType.VarChar, 50).Value = ERA.Payee_Bank_ABA_Routing_Number;
                cmd.Parameters.Add("@Payee_Account_Number", SqlDbType.VarChar, 50).Value = ERA.Payee_Account_Number;
               
                if (ERA.Payment_Effective_Date != null)
                {
                    cmd.Parameters.Add("@Payment_Effective_Date", SqlDbType.SmallDateTime).Value = ERA.Payment_Effective_Date;
                }
                else
                {
                    cmd.Parameters.Add("@Payment_Effective_Date", SqlDbType.SmallDateTime).Value = DBNull.Value;
                }
                cmd.Parameters.Add("@EFT_Check_Reference_Number", SqlDbType.VarChar, 50).Value = ERA.EFT_Check_Reference_Number;
                cmd.Parameters.Add("@Payers_Tin", SqlDbType.VarChar, 50).Value = ERA.Payers_Tin;
                cmd.Parameters.Add("@Receiver_Identification", SqlDbType.VarChar, 50).Value = ERA.Receiver_Identification;

                // payment date
                if (ERA.Production_Date != null)
                {
                    cmd.Parameters.Add("@Production_Date", SqlDbType.SmallDateTime).Value = ERA.Production_Date.Value;
                }
                else
                {
                    cmd.Parameters.Add("@Production_Date", SqlDbType.SmallDateTime).Value = DBNull.Value;
                }

                // payer information
                cmd.Parameters.Add("@Payer_Id", SqlDbType.VarChar, 50).Value = ERA.PayerId;
                cmd.Parameters.Add("@VC_PR_Name", SqlDbType.VarChar, 200).Value = ERA.PayerInformation.Name;

                // @RST is the only output parameter; it is read after ExecuteNonQuery completes.
                cmd.Parameters.Add("@RST", System.Data.SqlDbType.Int).Direction = System.Data.ParameterDirection.Output;
                #endregion

                cmd.ExecuteNonQuery();
                // The output is cast to int; a DBNull value makes the cast throw and the catch
                // turns the result into 0.
                result = (int)cmd.Parameters["@RST"].Value;

            }
            catch (Exception ex)
            {
                // Failures are logged only; the caller sees 0 and cannot tell an error from a
                // procedure that set @RST to 0.
                LogErrorsInDB(ex.Message + " :" + ex.StackTrace, SourceType.Other, "ERA Reader");
                result = 0;
            }
            finally
            {
                if (sqlCon != null)
                {
                    sqlCon.Close();
                }
            }

            // Returned after the finally block has closed the connection.
            return result;
        }

        #endregion
    }
}
