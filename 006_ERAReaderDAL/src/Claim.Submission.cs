/*
 * Reads claim, patient, hospital and appointment data through stored procedures and maps the
 * returned rows into BO objects. It also records 837 submissions, their per-claim detail rows,
 * received response files and links between requests and responses. Each read method opens its own
 * SqlConnection, runs one procedure and returns null, or an empty list, when no row comes back.
 * Writes go either through the shared _dataContext with LINQ to SQL style
 * InsertOnSubmit/SubmitChanges, or through raw ADO.NET commands. Caught failures go to
 * HandleException, which logs and then rethrows, so callers get an exception rather than a null
 * result.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections.Generic;
using JalteTix;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;
using ERAReader.BO;

namespace ERAReader.DAL
{
    public partial class Claim : IClaim837, IDisposable
    {
        #region "Transaction-837"
        /// <summary>
        /// Looks up the hospital for the claim's HospitalId and returns a Client holding its name,
        /// address and NPI, or null when the procedure returns no row.
        /// </summary>
        public BO.Client GetHospitalLocation(BO.Claim clmClient)
        {
            using (SqlConnection conn = new SqlConnection(DBDataContext.ConnectionString))
            {
                // oClient stays null unless a row is read. A null return therefore means no
                // hospital was found, because errors leave through HandleException as exceptions.
                BO.Client oClient = null;
                try
                {
                    SqlCommand cmd = conn.CreateCommand();
                    cmd.CommandType = CommandType.StoredProcedure;
                    SqlParameter objHospId = cmd.Parameters.Add("@N_HIDF", SqlDbType.Decimal);
                    objHospId.Direction = ParameterDirection.Input;
                    // The procedure parameter is typed Decimal, so HospitalId is converted first.
                    // A HospitalId of 0, which LoadClaimInfo sets when the column is null, is
                    // still sent as-is.
                    objHospId.Value = Convert.ToDecimal(clmClient.HospitalId);
                    cmd.CommandText = "prc_ClmGetHospital";
                    conn.Open();
                    SqlDataReader objReader = cmd.ExecuteReader();
                    // Only the first row is mapped; any further rows from the procedure are
                    // ignored.
                    if (objReader.Read())
                    {
                        oClient = new BO.Client();
                        // Name and NPI fall back to null on DBNull, while the address fields fall
                        // back to an empty string. Callers can tell that a name or NPI is missing,
                        // and they always get non-null address strings.
                        oClient.ClientName = (objReader["VC_Client_Name"] != DBNull.Value ? objReader["VC_Client_Name"].ToString() : null);
                        oClient.Address1 = (objReader["VC_Address_1"] != DBNull.Value ? objReader["VC_Address_1"].ToString() : "");
                        oClient.Address2 = (objReader["VC_Address_2"] != DBNull.Value ? objReader["VC_Address_2"].ToString() : "");
                        oClient.City = (objReader["VC_City"] != DBNull.Value ? objReader["VC_City"].ToString() : "");
                        oClient.State = (objReader["VC_State"] != DBNull.Value ? objReader["VC_State"].ToString() : "");
                        oClient.ZipCode = (objReader["VC_Zip_Code"] != DBNull.Value ? objReader["VC_Zip_Code"].ToString() : "");
                        oClient.NPI = (objReader["VC_NPI"] != DBNull.Value ? objReader["VC_NPI"].ToString() : null);
                    }
                }
                catch (Exception ex)
                {
                    // HandleException always throws, so the return below is reached only when the
                    // query succeeded.
                    HandleException("GetServiceFacilityLocation", ex, "Error", "Claim", "", true);
                }
                finally
                {
                    // Close runs whether or not HandleException threw, and the enclosing using
                    // disposes the connection afterwards as well.
                    if (conn != null)
                        conn.Close();
                }
                return oClient;
            }
        }

        /// <summary>
        /// Writes an error entry through Logger.LogToDB, stamped with local DateTime.Now and
        /// holding the segment name and the exception message, then throws. It never returns
        /// normally. If the logging call itself throws, that exception escapes instead of the
        /// wrapped one.
        /// </summary>
        public static void HandleException(string segment, Exception ex, string Type, string Source, string User, bool Status)
        {
            Logger.LogToDB(DBDataContext.ConnectionString, MessageType.Error, "Error occured in " + segment + " function. " + ex.Message, SourceType.DAL, User, DateTime.Now, Status);
            // The original exception becomes InnerException, so the SQL error and its stack stay
            // reachable. The outer message carries only the segment name.
            throw new Exception("Error occured in " + segment + " function.", ex);
        }

        /// <summary>
        /// Fetches one claim by claim id and client id and maps its first row with LoadClaimInfo.
        /// Returns null when the procedure yields no row.
        /// </summary>
        public BO.Claim GetClaimDetail(decimal claimId, decimal clientId)
        {
            using (SqlConnection conn = new SqlConnection(DBDataContext.ConnectionString))
            {
                BO.Claim Claims = null;
                try
                {
                    SqlCommand cmd = conn.CreateCommand();
                    cmd.CommandType = CommandType.StoredProcedure;
                    SqlParameter objClaimId = cmd.Parameters.Add("@ClaimId", SqlDbType.Decimal);
                    objClaimId.Direction = ParameterDirection.Input;
                    objClaimId.Value = claimId;
                    SqlParameter objClientId = cmd.Parameters.Add("@ClientId", SqlDbType.Decimal);
                    objClientId.Direction = ParameterDirection.Input;
                    objClientId.Value = clientId;
                    cmd.CommandText = "prc_ClmGetClaimDetails";
                    conn.Open();
                    SqlDataReader objReader = cmd.ExecuteReader();

                    // A missing row leaves Claims null instead of producing an empty claim object.
                    if (objReader.Read())
                    {
                        Claims = LoadClaimInfo(objReader);
                    }
                }
                catch (Exception ex)
                {
                    HandleException("GetClaimDetail", ex, "Error", "Claim", "", true);
                }
                finally
                {
                    if (conn != null)
                        conn.Close();
                }
                return Claims;
            }
        }

        /// <summary>
        /// Fetches one patient by id and maps the first row with LoadPatientInfo. Returns null when
        /// nothing matches.
        /// </summary>
        public BO.Patient GetPatient(decimal patientId)
        {
            using (SqlConnection conn = new SqlConnection(DBDataContext.ConnectionString))
            {
                BO.Patient oPatient = null;
                try
                {
                    SqlCommand cmd = conn.CreateCommand();
                    cmd.CommandType = CommandType.StoredProcedure;
                    SqlParameter objPatientId = cmd.Parameters.Add("@PatientId", SqlDbType.Decimal);
                    objPatientId.Direction = ParameterDirection.Input;
                    objPatientId.Value = patientId;
                    cmd.CommandText = "clm_GetPatient";
                    conn.Open();
                    SqlDataReader objReader = cmd.ExecuteReader();

                    if (objReader.Read())
                    {
                        oPatient = LoadPatientInfo(objReader);
                    }

                }
                catch (Exception ex)
                {
                    HandleException("GetPatient", ex, "Error", "Claim", "", true);
                }
                finally
                {
                    if (conn != null)
                        conn.Close();
                }
                return oPatient;
            }
        }
        /// <summary>
        /// Maps the reader's current row into a new Claim, so the caller must already have called
        /// Read. Column names must match exactly, including those with spaces such as "Total
        /// Amount". Columns converted without a DBNull check (PatientID, Claim_Number, ClientID,
        /// Total Amount, ProviderID, Place_Of_Service, Primary_Insurance_Id) must be non-null,
        /// because Convert throws InvalidCastException on DBNull.
        /// </summary>
        private static BO.Claim LoadClaimInfo(SqlDataReader objReader)
        {
            BO.Claim oClaim = new BO.Claim();
            // The nested Appointment and Client are created up front so later lines can set dates,
            // CLIA, authorization and tax id on them without null checks. The dates keep their
            // default value when their columns are null.
            oClaim.ClaimAppointment = new Appointment();
            oClaim.ProviderClient = new BO.Client();
            oClaim.ChartNumber = (objReader["Chart_Number"] != DBNull.Value ? objReader["Chart_Number"].ToString() : null);
            // The value passes through Int64 before becoming decimal, so any fraction is rounded
            // away by Convert.ToInt64, for example 12.5 becomes 12.
            oClaim.PatientId = (decimal)Convert.ToInt64(objReader["PatientID"]);
            oClaim.ClaimId = Convert.ToInt64(objReader["Claim_Number"]);
            oClaim.ClientId = Convert.ToDecimal(objReader["ClientID"]);
            oClaim.Comment = (objReader["Comment"] != DBNull.Value ? objReader["Comment"].ToString() : "");
            oClaim.TotalChargeAmount = Convert.ToDecimal(objReader["Total Amount"]);
            // Facility is kept as a string and defaults to "0" rather than null when absent.
            oClaim.facilityId = (objReader["Facility"] != DBNull.Value ? objReader["Facility"].ToString() : "0");
            oClaim.providerId = Convert.ToDecimal(objReader["ProviderID"]);
            oClaim.Referring_Provide_ID = (objReader["Referring_Provide_ID"] == DBNull.Value ? (decimal?)null : Convert.ToDecimal(objReader["Referring_Provide_ID"]));
            oClaim.POS = Convert.ToInt32(objReader["Place_Of_Service"]);
            // Convert.ToString turns DBNull into an empty string, so a missing Insurance_Type
            // arrives as "" rather than null.
            oClaim.InsuranceType = Convert.ToString(objReader["Insurance_Type"]);
            oClaim.primaryInsuranceId = Convert.ToInt64(objReader["Primary_Insurance_Id"]);
            oClaim.primaryGroupNum = (objReader["Primary_Group_Num"] != DBNull.Value ? objReader["Primary_Group_Num"].ToString() : null);
            oClaim.primaryPolicyNum = (objReader["Primary_Policy_Num"] != DBNull.Value ? objReader["Primary_Policy_Num"].ToString() : null);
            // Secondary and tertiary insurance ids default to 0 when absent, so 0 stands for no
            // such coverage on the object. Their group and policy numbers stay null.
            oClaim.secondaryInsuranceId = (objReader["Secondary_Insurance_Id"] != DBNull.Value ? Convert.ToInt64(objReader["Secondary_Insurance_Id"]) : 0);
            oClaim.secondaryGroupNum = (objReader["Secondary_Group_Num"] != DBNull.Value ? objReader["Secondary_Group_Num"].ToString() : null);
            oClaim.secondaryPolicyNum = (objReader["Secondary_Policy_Num"] != DBNull.Value ? objReader["Secondary_Policy_Num"].ToString() : null);
            oClaim.tertiaryInsuranceId = (objReader["Tertiary_Insurance_Id"] != DBNull.Value ? Convert.ToInt64(objReader["Tertiary_Insurance_Id"]) : 0);
            oClaim.tertiaryGroupNum = (objReader["Tertiary_Group_Num"] != DBNull.Value ? objReader["Tertiary_Group_Num"].ToString() : null);
            oClaim.tertiaryPolicyNum = (objReader["Tertiary_Policy_Num"] != DBNull.Value ? objReader["Tertiary_Policy_Num"].ToString() : null);
            if (objReader["Hospitalization_Date_From"] != DBNull.Value)
                oClaim.ClaimAppointment.AdmissionDate = Convert.ToDateTime(objReader["Hospitalization_Date_From"]);
            if (objReader["Hospitalization_Date_To"] != DBNull.Value)
                oClaim.ClaimAppointment.DischargeDate = Convert.ToDateTime(objReader["Hospitalization_Date_To"]);
            oClaim.ProviderClient.CLIA = (objReader["CLIA_Number"] != DBNull.Value ? objReader["CLIA_Number"].ToString() : null);
            oClaim.ProviderClient.AuthorizationNum = (objReader["Authorization_Number"] != DBNull.Value ? objReader["Authorization_Number"].ToString() : null);
            // The money totals default to 0 when null, so they can be summed without null checks.
            oClaim.TotalAdjustmentAmount = (objReader["Adjustment Amount"] != DBNull.Value ? Convert.ToDecimal(objReader["Adjustment Amount"]) : 0);
            oClaim.TotalPayerPaid = (objReader["Payment"] != DBNull.Value ? Convert.ToDecimal(objReader["Payment"]) : 0);
            oClaim.TotalCopay = (objReader["Patient Responsible"] != DBNull.Value ? Convert.ToDecimal(objReader["Patient Responsible"]) : 0);
            oClaim.TotalAllowedAmount = (objReader["Allowed Amount"] != DBNull.Value ? Convert.ToDecimal(objReader["Allowed Amount"]) : 0);
            oClaim.ProviderClient.FederalTaxId = (objReader["FederalTaxid"] != DBNull.Value ? objReader["FederalTaxid"].ToString() : null);
            // A missing HospitalID becomes 0, and GetHospitalLocation would then query with 0.
            oClaim.HospitalId = (objReader["HospitalID"] != DBNull.Value ? Convert.ToInt32(objReader["HospitalID"]) : 0);
            oClaim.Taxonomy = (objReader["Taxonomy"] != DBNull.Value ? objReader["Taxonomy"].ToString() : null);
            // When a taxonomy is present, it is replaced by whatever GetSpeciality returns for it.
            // A null taxonomy stays null.
            if (oClaim.Taxonomy != null)
                oClaim.Taxonomy = GetSpeciality(oClaim.Taxonomy);
            oClaim.Incno = (objReader["Icn"] != DBNull.Value ? objReader["Icn"].ToString() : null);
            oClaim.Frequency = (objReader["Frequency_Type"] != DBNull.Value ? objReader["Frequency_Type"].ToString() : null);
            return oClaim;
        }
        /// <summary>
        /// Maps the current reader row into a new Patient. Each text field becomes null on DBNull,
        /// the two dates become null DateTime? values, and N_Patient_ID and N_Client_IDF must be
        /// non-null or Convert throws.
        /// </summary>
        private static BO.Patient LoadPatientInfo(SqlDataReader objReader)
        {
            BO.Patient oPatient = new BO.Patient();
            oPatient.ID = Convert.ToInt64(objReader["N_Patient_ID"]);
            oPatient.FirstName = (objReader["VC_First_Name"] != DBNull.Value ? objReader["VC_First_Name"].ToString() : null);
            oPatient.LastName = (objReader["VC_Last_Name"] != DBNull.Value ? objReader["VC_Last_Name"].ToString() : null);
            oPatient.MiddleName = (objReader["VC_Middle_Name"] != DBNull.Value ? objReader["VC_Middle_Name"].ToString() : null);
            oPatient.Gender = (objReader["VC_Gender"] != DBNull.Value ? objReader["VC_Gender"].ToString() : null);
            oPatient.SSNumber = (objReader["VC_SSNumber"] != DBNull.Value ? objReader["VC_SSNumber"].ToString() : null);
            oPatient.MaritalStatus = (objReader["VC_Marital_Status"] != DBNull.Value ? objReader["VC_Marital_Status"].ToString() : null);
            oPatient.PatientDOB = (objReader["SDT_DOB"] != DBNull.Value ? Convert.ToDateTime(objReader["SDT_DOB"]) : (DateTime?)null);
            oPatient.Address1 = (objReader["VC_Address_1"] != DBNull.Value ? objReader["VC_Address_1"].ToString() : null);
            oPatient.Address2 = (objReader["VC_Address_2"] != DBNull.Value ? objReader["VC_Address_2"].ToString() : null);
            oPatient.Country = (objReader["VC_Country"] != DBNull.Value ? objReader["VC_Country"].ToString() : null);
            oPatient.State = (objReader["VC_State"] != DBNull.Value ? objReader["VC_State"].ToString() : null);
            oPatient.ZipCode = (objReader["VC_Zip_Code"] != DBNull.Value ? objReader["VC_Zip_Code"].ToString() : null);
            oPatient.City = (objReader["VC_City"] != DBNull.Value ? objReader["VC_City"].ToString() : null);
            oPatient.Phone1 = (objReader["VC_Phone1"] != DBNull.Value ? objReader["VC_Phone1"].ToString() : null);
            oPatient.Phone2 = (objReader["VC_Phone2"] != DBNull.Value ? objReader["VC_Phone2"].ToString() : null);
            oPatient.Email = (objReader["VC_Email"] != DBNull.Value ? objReader["VC_Email"].ToString() : null);
            oPatient.ChartNumber = (objReader["VC_Chart_Number"] != DBNull.Value ? objReader["VC_Chart_Number"].ToString() : null);
            oPatient.Type = (objReader["VC_Type"] != DBNull.Value ? objReader["VC_Type"].ToString() : null);
            oPatient.SignatureDate = (objReader["SDT_Signature_Date"] != DBNull.Value ? Convert.ToDateTime(objReader["SDT_Signature_Date"]) : (DateTime?)null);
            // As with claims, the client id goes through Int64 first, so a fractional value is
            // rounded before it is stored as decimal.
            oPatient.ClientID = (decimal)Convert.ToInt64(objReader["N_Client_IDF"]);
            return oPatient;
        }


        /// <summary>
        /// Finds an appointment for a patient on a given date. Only the first row the procedure
        /// returns is used, so which appointment wins when there are several depends on the
        /// procedure's ordering.
        /// </summary>
        public Appointment GetAppointment(decimal patientId, DateTime appDate)
        {
            using (SqlConnection conn = new SqlConnection(DBDataContext.ConnectionString))
            {
                Appointment oAppointment = null;
                try
                {
                    SqlCommand cmd = conn.CreateCommand();
                    cmd.CommandType = CommandType.StoredProcedure;
                    SqlParameter objPatientId = cmd.Parameters.Add("@PatientId", SqlDbType.Decimal);
                    objPatientId.Direction = ParameterDirection.Input;
                    objPatientId.Value = patientId;
                    // The full DateTime is sent, time of day included; any matching by day alone
                    // happens inside the procedure.
                    SqlParameter objAppDate = cmd.Parameters.Add("@AppointmentDate", SqlDbType.DateTime);
                    objAppDate.Direction = ParameterDirection.Input;
                    objAppDate.Value = appDate;
                    cmd.CommandText = "clm_GetAppointment";
                    conn.Open();
                    SqlDataReader objReader = cmd.ExecuteReader();
                    if (objReader.Read())
                    {
                        // LoadAppointment ignores the incoming value and builds a fresh object, so
                        // passing the still-null local is fine.
                        oAppointment = LoadAppointment(oAppointment, objReader);
                    }

                }
                catch (Exception ex)
                {
                    HandleException("GetAppointment", ex, "Error", "Claim", "", true);
                }
                finally
                {
                    if (conn != null)
                        conn.Close();
                }
                return oAppointment;
            }
        }

        /// <summary>
        /// Overload that fetches an appointment by its id and returns null when none is found.
        /// </summary>
        public Appointment GetAppointment(decimal appointmentId)
        {
            using (SqlConnection conn = new SqlConnection(DBDataContext.ConnectionString))
            {
                Appointment oAppointment = null;
                try
                {
                    SqlCommand cmd = conn.CreateCommand();
                    cmd.CommandType = CommandType.StoredProcedure;
                    SqlParameter objAppId = cmd.Parameters.Add("@AppId", SqlDbType.Decimal);
                    objAppId.Direction = ParameterDirection.Input;
                    objAppId.Value = appointmentId;
                    cmd.CommandText = "clm_GetAppointmentByID";
                    conn.Open();
                    SqlDataReader objReader = cmd.ExecuteReader();
                    if (objReader.Read())
                    {
                        oAppointment = LoadAppointment(oAppointment, objReader);
                    }

                }
                catch (Exception ex)
                {
                    HandleException("GetAppointment", ex, "Error", "Claim", "", true);
                }
                finally
                {
                    if (conn != null)
                        conn.Close();
                }
                return oAppointment;
            }
        }
        /// <summary>
        /// Returns one ClaimInputs per row, holding a patient id and a date of service, in the
        /// order the procedure returns them. The list is empty rather than null when there are no
        /// rows.
        /// </summary>
        public List<ClaimInputs> GetClaimInputsFromMedisoft(decimal ClientId)
        {
            using (SqlConnection conn = new SqlConnection(DBDataContext.ConnectionString))
            {
                // The list is created before the query, so a client with no pending rows yields an
                // empty list.
                List<ClaimInputs> oClaimsInput = new List<ClaimInputs>();
                try
                {
                    SqlCommand cmd = conn.CreateCommand();
                    cmd.CommandType = CommandType.StoredProcedure;
                    SqlParameter objClientId = cmd.Parameters.Add("@ClientId", SqlDbType.Decimal);
                    objClientId.Direction = ParameterDirection.Input;
                    objClientId.Value = ClientId;
                    cmd.CommandText = "prc_GetPatientIdDOSFor837Medisoft";
                    conn.Open();
                    SqlDataReader objReader = cmd.ExecuteReader();
                    while (objReader.Read())
                    {
                        ClaimInputs objClaimInpput = LoadPatientIdwithDOS(objReader);
                        oClaimsInput.Add(objClaimInpput);
                    }
                }
                catch (Exception ex)
                {
                    // Failures here are logged under the name "GetClaims".
                    HandleException("GetClaims", ex, "Error", "Claim", "", true);
                }
                finally
                {
                    if (conn != null)
                        conn.Close();
                }
                return oClaimsInput;
            }
        }

        /// <summary>
        /// A null PatientID becomes 0, and a null Date_From becomes the current local time.
        /// Downstream code sees a real date even when the row has none.
        /// </summary>
        private static ClaimInputs LoadPatientIdwithDOS(SqlDataReader objReader)
        {
            ClaimInputs objClmPatientDOS = new ClaimInputs();
            objClmPatientDOS.PatientId = (objReader["PatientID"] != DBNull.Value ? Convert.ToInt64(objReader["PatientID"]) : 0);
            objClmPatientDOS.DOS = (objReader["Date_From"] != DBNull.Value ? Convert.ToDateTime(objReader["Date_From"]) : DateTime.Now);
            return objClmPatientDOS;
        }

        /// <summary>
        /// Builds a new Appointment from the current row. The id fields default to 0. ProviderID,
        /// Location and ReferringProviderID are cast to long, which truncates a fraction (7.9
        /// becomes 7), and are then stored as decimal?. AppointmentStatus is cast to int, which
        /// also truncates and throws OverflowException outside the int range.
        /// </summary>
        private static Appointment LoadAppointment(Appointment oAppointment, SqlDataReader objReader)
        {
            oAppointment = new Appointment();
            oAppointment.AppointmentID = (objReader["AppointmentID"] != DBNull.Value ? Convert.ToDecimal(objReader["AppointmentID"]) : 0);
            oAppointment.PatientID = (objReader["PatientID"] != DBNull.Value ? Convert.ToDecimal(objReader["PatientID"]) : 0);
            oAppointment.ProviderID = (objReader["ProviderID"] == DBNull.Value ? (decimal?)null : (long)Convert.ToDecimal(objReader["ProviderID"]));
            oAppointment.AppointmentStatus = (objReader["AppointmentStatus"] == DBNull.Value ? (int?)null : (int)Convert.ToDecimal(objReader["AppointmentStatus"]));
            oAppointment.Location = (objReader["Location"] == DBNull.Value ? (decimal?)null : (long)Convert.ToDecimal(objReader["Location"]));
            oAppointment.ReferringProviderID = (objReader["ReferringProviderID"] == DBNull.Value ? (decimal?)null : (long)Convert.ToDecimal(objReader["ReferringProviderID"]));
            // HealingInitialDate is cast directly rather than converted, so the column must hold a
            // DateTime value or the cast throws InvalidCastException.
            oAppointment.HealingInitialDate = (objReader["HealingInitialDate"] == DBNull.Value ? (DateTime?)null : (DateTime?)objReader["HealingInitialDate"]);
            return oAppointment;
        }

        /// <summary>
        /// Inserts one submission header row with B_Status false and the current local time as
        /// submission date. It copies the raw 837 text, control numbers, tracking number and error
        /// details from the input. There is no try/catch, so database errors reach the caller
        /// without going through HandleException.
        /// </summary>
        public void SaveClaim837Request(ClaimInfo oClaim837, ref decimal Claim837Id)
        {
            tbl_Emdeon_837_Claim objSub = new tbl_Emdeon_837_Claim();
            objSub.B_Status = false;
            objSub.VC_837 = oClaim837.VC_837;
            objSub.SDT_Submission_Date = DateTime.Now;
            objSub.VC_SubmittedBy = oClaim837.SubmittedBy;
            objSub.N_ISA_Ctrl_Num = oClaim837.ISA_Ctrl_Num;
            objSub.N_GS_Ctrl_Num = oClaim837.GS_Ctrl_Num;
            objSub.VC_Emdeon_Tracking_Num = oClaim837.Emdeon_Tracking_Num;
            objSub.b_Is_Error = oClaim837.IsError;
            objSub.VC_Error = oClaim837.sErrorTest;
            objSub.VC_Error_Type = oClaim837.sErrorFrom;
            objSub.ClientId = oClaim837.ClientId;
            _dataContext.tbl_Emdeon_837_Claims.InsertOnSubmit(objSub);
            _dataContext.SubmitChanges();
            // Claim837Id is set only after SubmitChanges completes, so if the insert throws, the
            // caller's variable keeps its previous value.
            Claim837Id = objSub.N_837Cl_Id;
        }

        /// <summary>
        /// Inserts one detail row per ClaimInfo, each linked to the given header id through
        /// N_837_Idf. Every row starts with blank acknowledgment fields and Submitted status. An
        /// empty list inserts nothing.
        /// </summary>
        public void SaveClaim837Details(List<ClaimInfo> oClaim837, List<ErrorLog> objCLmErrorLog, decimal N_837SubRequestId)
        {
            tbl_Emdeon_837_Claims_detail objMclDet;
            foreach (ClaimInfo ofile in oClaim837)
            {
                objMclDet = new tbl_Emdeon_837_Claims_detail();
                objMclDet.N_837_Idf = N_837SubRequestId;
                objMclDet.N_ST_Ctrl_Num = ofile.ST_Ctrl_Num;
                objMclDet.VC_Claim_Ixtavio_Id = ofile.Claim_Ixtavio_Id;
                objMclDet.N_Total_Amount = ofile.Total_Amount;
                // The quantity is fixed at 1 for every claim row, whatever the input holds.
                objMclDet.N_Total_Quantity = 1;
                objMclDet.PatientId = ofile.PatientId;
                objMclDet.DateOfService = ofile.DateOfService;
                // The 999 and 277CA status fields start as empty strings, false and 0 rather than
                // null.
                objMclDet.VC_999_Claim_Status = "";
                objMclDet.VC_277CA_RPT52_Claim_Status = "";
                objMclDet.VC_277CA_RPT53_Claim_Status = "";
                objMclDet.N_277CA_RPT52_Total_Accepted_Amount = 0;
                objMclDet.N_277CA_RPT52_Total_Accepted_Quantity = 0;
                objMclDet.B_999_Claim_Status = false;
                objMclDet.B_277CA_RPT52_Claim_Status = false;
                objMclDet.B_277CA_RPT53_Claim_Status = false;
                objMclDet.VC_Emdeon_Trace_No = "";
                objMclDet.Vc_Payer_Name = ofile.sPayerName;
                objMclDet.Vc_Patient_PlanId = ofile.sInsurancePlanId;
                objMclDet.VC_PayerId = ofile.sPayerId;

                objMclDet.VC_Submitted_InsuranceType = ofile.sInsuranceType;
                // Every newly submitted detail row gets status Submitted.
                objMclDet.N_Status = (int)BO.Common.ConstantsEnums.ClaimStatus.Submitted;
                // The detail id comes from the input's ClaimDetailsId rather than being generated
                // here.
                objMclDet.N_837Det_Id = ofile.ClaimDetailsId;
                _dataContext.tbl_Emdeon_837_Claims_details.InsertOnSubmit(objMclDet);
                // Changes are submitted once per row. If a later row fails, the rows already
                // submitted stay saved, because no transaction spans the loop.
                _dataContext.SubmitChanges();
            }

        }

        /// <summary>
        /// Stores each received response file by calling prc_InsertEDIResponses once per ClaimInfo
        /// on a single connection opened before the loop. Every row is written with B_Read_Status
        /// false. The Open call sits outside the try, so a failed connection throws without being
        /// logged by HandleException.
        /// </summary>
        public void SaveGetFileResponseDetails(List<ClaimInfo> oGetFile)
        {
            using (SqlConnection conn = new SqlConnection(DBDataContext.ConnectionString))
            {
                conn.Open();
                SqlCommand cmd = null;
                SqlParameter param = null;
                try
                {
                    // Items are saved one by one with no transaction, so an error stops the loop
                    // and keeps the rows already inserted.
                    foreach (ClaimInfo ofile in oGetFile)
                    {
                        // A fresh command per item keeps parameters from the previous iteration
                        // from being sent again.
                        cmd = conn.CreateCommand();
                        cmd.CommandType = CommandType.StoredProcedure;
                        cmd.CommandText = "prc_InsertEDIResponses";
                        param = new SqlParameter();
                        param.ParameterName = "@VC_Emdeon_Response";
                        // DbType.String sends the value as Unicode text. A property that is null
                        // (not DBNull) leaves the parameter without a value, so the procedure's
                        // default applies or the call fails.
                        param.DbType = DbType.String;
                        param.Value = ofile.Emdeon_Response;
                        cmd.Parameters.Add(param);
                        param = new SqlParameter();
                        param.ParameterName = "@VC_File_Name";
                        param.DbType = DbType.String;
                        param.Value = ofile.File_Name;
                        cmd.Parameters.Add(param);
                        param = new SqlParameter();
                        param.ParameterName = "@VC_ReceivedBy";
                        param.DbType = DbType.String;
                        param.Value = ofile.ReceivedBy;
                        cmd.Parameters.Add(param);
                        param = new SqlParameter();
                        param.ParameterName = "@B_Read_Status";
                        param.DbType = DbType.Boolean;
                        param.Value = false;
                        cmd.Parameters.Add(param);
                        param = new SqlParameter();
                        param.ParameterName = "@CHOUSE";
                        param.DbType = DbType.String;
                        param.Value = ofile.CHouse;
                        cmd.Parameters.Add(param);
                        cmd.ExecuteNonQuery();
                        cmd.Dispose();
                    }
                }
                catch (Exception ex)
                {
                    HandleException("SaveGetFileResponseDetails", ex, "Error", "Claim", "", true);
                }
                finally
                {
                    if (conn != null)
                        conn.Close();
                }
            }
        }

        /// <summary>
        /// Inserts one mapping row that ties a submission header, one of its detail rows and a
        /// stored response together, along with the response file type and text. It is saved
        /// immediately, with no try/catch around SubmitChanges.
        /// </summary>
        public void MapResponseAnd837Request(ClaimInfo oResponseMap)
        {
            tbl_837_Response_Mapping objMapping = new tbl_837_Response_Mapping();
            objMapping.N_837_Cl_Idf = oResponseMap.N_837RequestId;
            objMapping.N_837_Det_Idf = oResponseMap.N_837_Claim_Id;
            objMapping.N_Response_Idf = oResponseMap.N_Request_Response_Mapping_Id;
            objMapping.VC_File_Type = oResponseMap.Response_File_Type;
            objMapping.VC_Response_Text = oResponseMap.Response_Text;
            _dataContext.tbl_837_Response_Mappings.InsertOnSubmit(objMapping);
            _dataContext.SubmitChanges();
        }
        #endregion
    }
}
