/*
 * Builds claim objects from the data layer and turns clearing-house response text into
 * claim-status rows that are saved through stored procedures. Claim assembly loads a claim,
 * patient or appointment first, then the insurance, subscribers, procedures, client and provider
 * that depend on it. Response handling follows one pattern: take raw text from database rows or
 * from files downloaded over SFTP, split it into segments on '~' and into elements on '*' (X12) or
 * '|', and walk the segments with flags that open and close a section. The rows collected go into
 * a DataTable shaped by a matching Get...Table method, and the whole table is sent in one
 * stored-procedure call. Every ADO.NET command here except TestConnection uses connstr, and the
 * parsers keep going after bad input by appending to TrizettoError or EmdeonError or by logging
 * through Logger.LogToDB.
 */
#region Included Name Spaces
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data;
using System.Data.SqlClient;
using ERAReader.BO;
using ERAReader.DAL;
using Ionic.Zip;
using Rebex.Net;
using JalteTix;
using System.IO;
using Claim_DAL = ERAReader.DAL.Claim;
using Patient = ERAReader.BO.Patient;
#endregion

namespace ERAReader.BL
{
    public class Claim
    {
        /// <summary>
        /// Read once per instance from the BLClaimConnectionString app setting. Every command built
        /// in this class except TestConnection opens a fresh SqlConnection with it, and it is also
        /// handed to Logger.LogToDB, so log entries go to the same database.
        /// </summary>
        public String connstr = System.Configuration.ConfigurationManager.AppSettings["BLClaimConnectionString"];
        /// <summary>
        /// Fallback that CHECKNULL returns when the requested element is missing or reading it
        /// throws, so comparisons against segment ids simply fail instead of throwing.
        /// </summary>
        public String NA = "";
        /// <summary>
        /// Root folder for files taken from the 277 directory in SchedularCallback_Elapsed. A
        /// subfolder named with the file's own creation date in yyyy-MM-dd form is added below it,
        /// and the trailing slash lets folder and file name be joined by plain concatenation.
        /// </summary>
        public String filelocation = @"D:/TRIZETTO_DownLoads/";
        /// <summary>
        /// Root folder for RPA_DownLoadAndRead_277. Unlike filelocation, its subfolder is named
        /// from the date of the run rather than of the file, so every file fetched in one run lands
        /// in the same folder.
        /// </summary>
        public String RPAFilelocation = @"D:/RPAFile_DownLoads/";
        /// <summary>
        /// Collects exception messages from the download, bookkeeping and 277 parsing methods. This
        /// class only appends to it, with no separator, so after a run it holds every message in
        /// order. RPA_Process_277CA_Files also returns its whole text as a failure status.
        /// </summary>
        public String TrizettoError { get; set; }
        /// <summary>
        /// Same role as TrizettoError for the readers that load X12 or pipe-delimited responses
        /// from the database: the RPT52, RPT53, RPT05 and RPT11 methods and their fetch and update
        /// helpers.
        /// </summary>
        public String EmdeonError { get; set; }

        /// <summary>
        /// Opens a connection with the separate TestConnectionString setting as a reachability
        /// check. A bad setting or an unreachable server surfaces as the exception from Open, and
        /// success returns nothing.
        /// </summary>
        public static void TestConnection()
        {
            String connstr = System.Configuration.ConfigurationManager.AppSettings["TestConnectionString"];

            SqlConnection conn = new SqlConnection(connstr);
            conn.Open();
            conn.State.ToString();
        }

        /// <summary>
        /// Returns element Index of arrMessage split on splitter, with every space removed, or NA
        /// when the element cannot be read. The length test lets Index equal to the element count
        /// through, so that case reaches GetValue, throws, and the catch turns it into NA. A null
        /// arrMessage also lands in the catch. Example: "NM1*85*2* A B" splits into four elements,
        /// so Index 3 returns "AB", Index 4 throws and gives NA, and Index 5 fails the test and
        /// gives NA. Because spaces are stripped, callers can compare against ids such as "HL"
        /// without trimming.
        /// </summary>
        public string CHECKNULL(string arrMessage, char splitter, long Index)
        {
            string member = NA;

            try
            {
                if (arrMessage.Split(splitter).Length >= Index)
                {
                    member = arrMessage.Split(splitter).GetValue(Index).ToString().Replace(" ", "");

                }
                if (member == null)
                    member = NA;
            }
            catch
            {
                member = NA;

            }
            return member;


        }

        /// <summary>
        /// Splits strClaimId on commas and loads each id through GetClaimDetails for the same
        /// client, keeping the input order. An entry that is not a decimal, including the empty one
        /// in "12,,13", makes Convert.ToDecimal throw. GetClaimDetails rethrows its own failures.
        /// In either case one bad id ends the whole batch and no partial collection is returned.
        /// </summary>
        public static ClaimCollection GetClaimsBatch(String strClaimId, decimal clientId)
        {
            ClaimCollection collection = new ClaimCollection();
            string[] arrClaimIds = strClaimId.Split(new string[] { "," }, StringSplitOptions.None);
            BO.Claim claim;
            for (int i = 0; i <= (arrClaimIds.Length - 1); i++)
            {
                claim = null;
                claim = GetClaimDetails(Convert.ToDecimal(arrClaimIds[i]), clientId);
                if (claim != null)
                {
                    collection.Add(claim);
                }
            }
            return collection;
        }

        /// <summary>
        /// Builds one claim per ClaimInputs row that the data layer returns for ClientId. The
        /// inputs are fetched only when bIsMedisoftClaim is true, so with false the list stays
        /// empty and an empty collection comes back. Each input's DOS and PatientId are passed on,
        /// and the id is turned into a string because the per-claim builders take string ids.
        /// </summary>
        public static ClaimCollection GetClaimCollection(DateTime appointmentDate, String PatientIdStr, bool bIsMedisoftClaim, decimal ClientId)
        {
            ClaimCollection collection = new ClaimCollection();
            List<ClaimInputs> lstClaim = new List<ClaimInputs>();
            Claim_DAL dConnect = new Claim_DAL();

            if (bIsMedisoftClaim)
                lstClaim = dConnect.GetClaimInputsFromMedisoft(ClientId);

            BO.Claim claim;
            foreach (ClaimInputs claimInput in lstClaim)
            {
                claim = null;
                if (bIsMedisoftClaim)
                    claim = GetMedisoftClaim(claimInput.DOS, Convert.ToString(claimInput.PatientId));
                else
                    claim = GetOpteliClaim(claimInput.DOS, Convert.ToString(claimInput.PatientId));

                if (claim != null)
                    collection.Add(claim);
            }
            return collection;
        }

        /// <summary>
        /// Assembles a claim for one patient and date of service by chaining data-layer reads. The
        /// primary insurance is dereferenced without a null check, so the patient must have a
        /// primary policy. The secondary policy may be null, and its subscriber block is then
        /// skipped. The provider and ClaimId come from the first procedure. Example: procedures
        /// with ids 501 and 502 give ClaimId 501 and the provider found by procedure 501's
        /// attending code. With no procedures both are left unset.
        /// </summary>
        public static BO.Claim GetMedisoftClaim(DateTime appointmentDate, string patientId)
        {
            BO.Claim claim = new BO.Claim();
            Claim_DAL md = new Claim_DAL();
            claim.ClaimPatient = md.GetPatient(Convert.ToDecimal(patientId));
            claim.PrimaryInsurance = md.GetPatientInsuranceInfo("Primary", Convert.ToDecimal(patientId));
            claim.InsuranceType = claim.PrimaryInsurance.InsuranceType;
            claim.SecondaryInsurance = md.GetPatientInsuranceInfo("Secondary", Convert.ToDecimal(patientId));
            // Both subscribers start as empty Patient objects so the branches below can set ID on
            // them even when no separate subscriber record is read.
            claim.PrimarySubscriber = new Patient();
            claim.SecondarySubscriber = new Patient();


            // When the patient holds the policy, only the ID is copied onto the empty Patient
            // instead of reading the same person again. Otherwise the subscriber is loaded as a
            // separate patient record.
            if (claim.PrimaryInsurance.SubscriberID == claim.ClaimPatient.ID)
            {
                claim.PrimarySubscriber.ID = claim.PrimaryInsurance.SubscriberID;
            }
            else
            {
                claim.PrimarySubscriber = md.GetPatient(claim.PrimaryInsurance.SubscriberID);
            }

            if (claim.SecondaryInsurance != null)
            {
                if (claim.SecondaryInsurance.SubscriberID == claim.ClaimPatient.ID)
                {
                    claim.SecondarySubscriber.ID = claim.SecondaryInsurance.SubscriberID;
                }
                else
                {
                    claim.SecondarySubscriber = md.GetPatient(claim.SecondaryInsurance.SubscriberID);
                }
            }
            claim.Procedures = md.GetProcedureCodes(Convert.ToDecimal(patientId), appointmentDate);
            // ClientId is taken from the patient before GetClient receives the claim, so the claim
            // already carries it during that call.
            claim.ClientId = Convert.ToDecimal(claim.ClaimPatient.ClientID);
            claim.ProviderClient = md.GetClient(claim);

            if (claim.Procedures.Count > 0)
            {
                // The provider is looked up by the attending code with a zero id.
                claim.ClaimProvider = md.GetProvider(new decimal(0), claim.Procedures[0].AttendingProviderCode);
                claim.ClaimId = claim.Procedures[0].Id;
            }
            return claim;
        }

        /// <summary>
        /// Loads a stored claim and everything needed to submit it. The claim row from
        /// GetClaimDetail supplies the patient id, insurance ids, policy numbers, provider id,
        /// taxonomy, facility and hospital ids that drive every later read, so it must be loaded
        /// first. Any failure is logged through Claim_DAL.HandleException and rethrown wrapped in a
        /// new Exception. Callers therefore get either a built claim or an exception, except in the
        /// facility step, whose errors are swallowed.
        /// </summary>
        public static BO.Claim GetClaimDetails(decimal ClaimId, decimal ClientId)
        {
            BO.Claim claim = new BO.Claim();
            Claim_DAL md = new Claim_DAL();

            try
            {
                claim = md.GetClaimDetail(ClaimId, ClientId);
                claim.ClaimPatient = md.GetPatient(claim.PatientId);
                // The primary insurance is chosen by the claim's own insurance id and policy
                // number, not just by the patient.
                claim.PrimaryInsurance = md.GetPatientInsuranceInfo("Primary", claim.PatientId, claim.primaryInsuranceId, claim.primaryPolicyNum);

                // Secondary insurance is read only when the claim's InsuranceType is SECONDARY in
                // any letter case. Otherwise SecondaryInsurance keeps whatever GetClaimDetail put
                // there, and the secondary-subscriber block below follows from that value. A null
                // InsuranceType throws here and ends in the outer catch.
                if (claim.InsuranceType.ToUpper() == "SECONDARY")
                    claim.SecondaryInsurance = md.GetPatientInsuranceInfo("Secondary", claim.PatientId, claim.secondaryInsuranceId, claim.secondaryPolicyNum);

                claim.PrimarySubscriber = new Patient();
                claim.SecondarySubscriber = new Patient();

                // Same subscriber rule as in GetMedisoftClaim: an ID-only Patient when the patient
                // holds the policy, and a loaded record otherwise.
                if (claim.PrimaryInsurance.SubscriberID == claim.ClaimPatient.ID)
                {
                    claim.PrimarySubscriber.ID = claim.PrimaryInsurance.SubscriberID;
                }
                else
                {
                    claim.PrimarySubscriber = md.GetPatient(claim.PrimaryInsurance.SubscriberID);
                }

                if (claim.SecondaryInsurance != null)
                {
                    if (claim.SecondaryInsurance.SubscriberID == claim.ClaimPatient.ID)
                    {
                        claim.SecondarySubscriber.ID = claim.SecondaryInsurance.SubscriberID;
                    }
                    else
                    {
                        claim.SecondarySubscriber = md.GetPatient(claim.SecondaryInsurance.SubscriberID);
                    }
                }

                // Procedures are filtered by claim, client, provider and taxonomy. An empty result
                // skips the provider, referring-provider and facility reads entirely.
                claim.Procedures = md.GetClaimProcedureCodes(Convert.ToDecimal(claim.ClaimId), claim.ClientId, claim.providerId, claim.Taxonomy);
                claim.ProviderClient = md.GetClient(claim);

                if (claim.Procedures.Count > 0)
                {
                    claim.ClaimProvider = md.GetProvider(claim.providerId, "");

                    // Referring_Provide_ID is nullable, and the referring provider stays unset
                    // when it has no value.
                    if (claim.Referring_Provide_ID.HasValue)
                        claim.ReferringProvider = md.GetReferringProvider(claim.Referring_Provide_ID.Value);

                    // Chooses the service facility from facilityId and HospitalId. Worked cases:
                    // facility 7 and hospital 3 use the hospital location; facility 7 and hospital
                    // 0 use the service-facility location; facility 0 and hospital 3 use the
                    // hospital location; facility 0 and hospital 0 set nothing. A facilityId that
                    // is not an Int32 string makes Convert.ToInt32 throw. The empty catch then
                    // leaves ServiceFacility unset, and the claim is still returned.
                    if (!string.IsNullOrEmpty(claim.facilityId))
                    {
                        try
                        {
                            if (Convert.ToInt32(claim.facilityId) != 0)
                            {
                                if (claim.HospitalId != 0)
                                {
                                    claim.ServiceFacility = md.GetHospitalLocation(claim);
                                }
                                else
                                {
                                    claim.ServiceFacility = md.GetServiceFacilityLocation(claim);
                                }
                            }
                            else if (Convert.ToInt32(claim.facilityId) == 0 && claim.HospitalId != 0)
                            {
                                claim.ServiceFacility = md.GetHospitalLocation(claim);
                            }
                        }
                        catch
                        {
                        }

                    }
                }
            }
            catch (Exception ex)
            {
                // The error is written through the data-layer handler before the wrapped exception
                // is thrown, so it is recorded whatever the caller later does with the rethrow.
                Claim_DAL.HandleException("GetClaimDetails", ex, "Error", "Claim", "", true);
                throw new Exception("Error occured in GetClaimDetails function.", ex);
            }

            return claim;
        }

        /// <summary>
        /// Assembles a claim from an appointment. The appointmentId string selects the appointment,
        /// whose PatientID then selects the patient and primary insurance and whose AppointmentID
        /// selects the procedures. The appointment must have a ProviderID and at least one
        /// procedure, since ProviderID.Value and Procedures[0] are read without checks and throw
        /// otherwise. There is no catch here, so such failures reach the caller.
        /// </summary>
        public static BO.Claim GetOpteliClaim(DateTime appointmentDate, string appointmentId)
        {
            BO.Claim claim = new BO.Claim();
            Claim_DAL op = new Claim_DAL();
            claim.ClaimAppointment = op.GetAppointment(Convert.ToDecimal(appointmentId));
            claim.ClaimPatient = op.GetPatient(Convert.ToDecimal(claim.ClaimAppointment.PatientID));
            claim.PrimaryInsurance = op.GetPatientInsuranceInfo("Primary", claim.ClaimPatient.ID);
            claim.PrimarySubscriber = new Patient();

            if (claim.PrimaryInsurance.SubscriberID == claim.ClaimPatient.ID)
            {
                claim.PrimarySubscriber.ID = claim.PrimaryInsurance.SubscriberID;
            }
            else
            {
                claim.PrimarySubscriber = op.GetPatient(claim.PrimaryInsurance.SubscriberID);
            }

            if (claim.SecondaryInsurance != null)
            {
                claim.SecondarySubscriber = new Patient();
                if (claim.SecondaryInsurance.SubscriberID == claim.ClaimPatient.ID)
                {
                    claim.SecondarySubscriber = claim.ClaimPatient;
                }
                else
                {
                    claim.SecondarySubscriber = op.GetPatient(claim.SecondaryInsurance.SubscriberID);
                }
            }
            claim.Procedures = op.GetProcedureCodes(claim.ClaimAppointment.AppointmentID);
            claim.ProviderClient = op.GetClient(claim);
            claim.ClaimProvider = op.GetProvider(claim.ClaimAppointment.ProviderID.Value, "");

            // ReferringProviderID is nullable. When it has a value, the referring provider is
            // looked up through the same GetProvider call as the main provider.
            if (claim.ClaimAppointment.ReferringProviderID != null)
                claim.ReferringProvider = op.GetProvider(claim.ClaimAppointment.ReferringProviderID.Value, "");
            claim.ClaimId = claim.Procedures[0].Id;
            return claim;
        }

        /// <summary>
        /// Pass-through to the data layer. rowCount is filled by the data-layer call through the
        /// ref parameter.
        /// </summary>
        public static DataTable GetDeletedClaimList_Opteli(PatientStatementParams objParams, ref int rowCount)
        {
            Claim_DAL DA = new Claim_DAL();
            return DA.GetDeletedClaimList_Opteli(objParams, ref rowCount);
        }

        /// <summary>
        /// Sends the whole table built by GetRejectionTable to dbo.prc_InsertRejections in one
        /// call. ADO.NET infers a table-valued parameter from the DataTable, so the column order
        /// and types must match the table type the procedure declares. There is no catch here: a
        /// failure propagates into the caller's catch, which logs it and drops that batch.
        /// </summary>
        public void UpdateCH_ClaimStatuses(DataTable dt)
        {
            using (SqlConnection sqlConn = new SqlConnection(connstr))
            {
                SqlCommand cmd = sqlConn.CreateCommand();
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "dbo.prc_InsertRejections";
                cmd.Parameters.AddWithValue("@Rejections", dt);
                sqlConn.Open();
                cmd.ExecuteNonQuery();
            }
        }

        public void UpdateRPT53ClaimStatuses(DataTable dt)
        {
            using (SqlConnection sqlConn = new SqlConnection(connstr))
            {
                SqlCommand cmd = sqlConn.CreateCommand();
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "dbo.prc_InsertAcceptedClaim";
                cmd.Parameters.AddWithValue("@Rejections", dt);
                sqlConn.Open();
                cmd.ExecuteNonQuery();
            }
        }

        /// <summary>
        /// Sends a table shaped by GetClaimsTableType to dbo.prc_Update_CH_ClaimStates.
        /// CommandTimeout 0 removes the ADO.NET time limit, so a large file's batch waits for the
        /// procedure however long it runs instead of failing after the default 30 seconds.
        /// </summary>
        protected void UpdateCH_ClaimStatusesTrz(DataTable dt)
        {
            using (SqlConnection sqlConn = new SqlConnection(connstr))
            {
                SqlCommand cmd = sqlConn.CreateCommand();
                cmd.CommandTimeout = 0;
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "dbo.prc_Update_CH_ClaimStates";
                cmd.Parameters.AddWithValue("@CHClaimStatusDetails", dt);
                sqlConn.Open();
                cmd.ExecuteNonQuery();
            }
        }

        /// <summary>
        /// Looks up claim data by claim submission number through
        /// prc_GetClaimNumberBySubmissionNumber. The string is parsed with Convert.ToInt64 and sent
        /// as an Int parameter. Any failure after the connection opens, including a non-numeric
        /// ClmSubNumber, yields the empty or partly filled DataSet instead of an exception. The
        /// connection is opened before the try, so a failed Open does throw; in every other case
        /// finally closes it.
        /// </summary>
        protected DataSet GetClaimDetails(String ClmSubNumber)
        {
            SqlConnection conn = new SqlConnection(connstr);
            conn.Open();
            SqlCommand c = null;
            SqlParameter _param = null;
            DataSet dta = new DataSet();
            try
            {
                c = conn.CreateCommand();
                c.CommandType = CommandType.StoredProcedure;
                c.CommandText = "prc_GetClaimNumberBySubmissionNumber";

                _param = new SqlParameter();
                _param.ParameterName = "@ClaimSubNumber";
                _param.SqlDbType = SqlDbType.Int;
                _param.Value = Convert.ToInt64(ClmSubNumber);
                c.Parameters.Add(_param);

                SqlDataAdapter da = new SqlDataAdapter();
                da.SelectCommand = c;
                da.Fill(dta);
                return dta;
            }
            catch (Exception)
            {
                return dta;
            }
            finally
            {
                conn.Close();
            }
        }

        /// <summary>
        /// Returns every row from prc_GetAllRPT11RejectionsMessages for Read_RPT11_EMDEONFiles,
        /// which reads the vc_emdeon_response and vc_file_name columns of the first table. Errors
        /// after Open give an empty DataSet, which the reader treats as nothing to process.
        /// </summary>
        public DataSet Get_RPT_11_Reponses()
        {
            SqlConnection conn = new SqlConnection(connstr);
            conn.Open();
            SqlCommand c = null;
            DataSet dta = new DataSet();
            try
            {
                c = conn.CreateCommand();
                c.CommandType = CommandType.StoredProcedure;
                c.CommandText = "prc_GetAllRPT11RejectionsMessages";

                SqlDataAdapter da = new SqlDataAdapter();
                da.SelectCommand = c;
                da.Fill(dta);
                return dta;
            }
            catch (Exception)
            {
                return dta;
            }
            finally
            {
                conn.Close();
            }
        }

        /// <summary>
        /// Same as Get_RPT_11_Reponses but from prc_GetAllRPT_53_Messages, feeding
        /// Read_RPT53_EMDEONFiles with the same two columns.
        /// </summary>
        public DataSet Get_RPT_53_Reponses()
        {
            SqlConnection conn = new SqlConnection(connstr);
            conn.Open();
            SqlCommand c = null;
            DataSet dta = new DataSet();
            try
            {
                c = conn.CreateCommand();
                c.CommandType = CommandType.StoredProcedure;
                c.CommandText = "prc_GetAllRPT_53_Messages";

                SqlDataAdapter da = new SqlDataAdapter();
                da.SelectCommand = c;
                da.Fill(dta);
                return dta;
            }
            catch (Exception)
            {
                return dta;
            }
            finally
            {
                conn.Close();
            }
        }

        /// <summary>
        /// Fetches stored responses of one report type through prc_GetEMDEONByReportType;
        /// Read_RPT05_EMDEONFiles passes RPT05. The parameter is typed Text, and failures after
        /// Open return an empty DataSet.
        /// </summary>
        public DataSet Get_RPT_Reponses(String strReportType)
        {
            SqlConnection conn = new SqlConnection(connstr);
            conn.Open();
            SqlCommand c = null;
            SqlParameter _param = null;
            DataSet dta = new DataSet();
            try
            {
                c = conn.CreateCommand();
                c.CommandType = CommandType.StoredProcedure;
                c.CommandText = "prc_GetEMDEONByReportType";
                _param = new SqlParameter();
                _param.ParameterName = "@ReportType";
                _param.SqlDbType = SqlDbType.Text;
                _param.Value = strReportType;

                c.Parameters.Add(_param);

                SqlDataAdapter da = new SqlDataAdapter();
                da.SelectCommand = c;
                da.Fill(dta);
                return dta;
            }
            catch (Exception)
            {
                return dta;
            }
            finally
            {
                conn.Close();
            }
        }

        /// <summary>
        /// Row shape for rejections from the pipe-delimited RPT-11 and RPT-05 readers. Column order
        /// matters because the table goes to dbo.prc_InsertRejections as a table-valued parameter.
        /// </summary>
        public DataTable GetRejectionTable()
        {
            DataTable dt = new DataTable("RejectionList");
            dt.Columns.Add("VC_Report_Type", Type.GetType("System.String"));
            dt.Columns.Add("ClaimSubmissionNo", Type.GetType("System.Int64"));
            dt.Columns.Add("RejectionMessage", Type.GetType("System.String"));
            dt.Columns.Add("VC_LoggedBy", Type.GetType("System.String"));
            dt.Columns.Add("VC_FileName", Type.GetType("System.String"));
            return dt;
        }

        /// <summary>
        /// Same five columns as GetRejectionTable under a different table name.
        /// Read_RPT53_EMDEONFiles stores the word ACCEPTED in the RejectionMessage column and never
        /// fills VC_LoggedBy.
        /// </summary>
        public DataTable GetAcceptanceTable()
        {
            DataTable dt = new DataTable("AcceptedList");
            dt.Columns.Add("VC_Report_Type", Type.GetType("System.String"));
            dt.Columns.Add("ClaimSubmissionNo", Type.GetType("System.Int64"));
            dt.Columns.Add("RejectionMessage", Type.GetType("System.String"));
            dt.Columns.Add("VC_LoggedBy", Type.GetType("System.String"));
            dt.Columns.Add("VC_FileName", Type.GetType("System.String"));
            return dt;
        }

        /// <summary>
        /// Diagnostic that writes two lines through WriteToFile: the connection string with its
        /// password replaced by asterisks through SqlConnectionStringBuilder, and then the
        /// connection state after Open. Each WriteToFile call replaces the file, so only the last
        /// message survives: the state line on success or the error line on failure.
        /// </summary>
        public void Read_RPT11_Test()
        {
            SqlConnection conn = null;
            try
            {
                SqlConnectionStringBuilder csb = new SqlConnectionStringBuilder(connstr);
                csb.Password = "*****";
                WriteToFile("Connection String is " + csb.ConnectionString + "____" + System.DateTime.Now.ToString());
                conn = new SqlConnection(connstr);
                conn.Open();
                WriteToFile("Connection State is " + conn.State.ToString() + "____" + System.DateTime.Now.ToString());
            }
            catch (Exception ex)
            {
                WriteToFile("ERROR : " + ex.Message + " , " + ex.StackTrace + "____" + System.DateTime.Now.ToString());
            }
            finally
            {
                conn.Close();
            }
        }

        /// <summary>
        /// Turns stored RPT-53 X12 responses into acceptance rows and saves them in one call to
        /// UpdateRPT53ClaimStatuses. A patient section opens at NM1*QC and closes at the next HL or
        /// SE. Inside it, a TRN*2 whose trace element is longer than 10 characters and that is
        /// followed directly by STC is examined, and only an STC code of A2 produces a row. Any
        /// exception, including a TRN as the very last segment, ends the whole run in the catch
        /// with nothing saved.
        /// </summary>
        public void Read_RPT53_EMDEONFiles()
        {
            String strLine;
            bool IsRPT53ResponseFile = false;

            DataTable dt = GetAcceptanceTable();
            String strAcceptanceMessage;
            strAcceptanceMessage = "";

            String strFileName = "";

            try
            {
                DataSet dtResponses = Get_RPT_53_Reponses();
                Logger.LogToDB(connstr, MessageType.Info, "Processing Read_RPT11_EMDEONFiles... ", SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                if (dtResponses.Tables.Count > 0 && dtResponses.Tables[0].Rows.Count > 0)
                {

                    int intCount = dtResponses.Tables[0].Rows.Count;

                    for (int i = 0; i < intCount; i++)
                    {
                        strLine = dtResponses.Tables[0].Rows[i]["vc_emdeon_response"].ToString();
                        strFileName = dtResponses.Tables[0].Rows[i]["vc_file_name"].ToString();

                        // CR and LF are removed before splitting so text wrapped at any width
                        // still yields whole segments.
                        String[] arr = strLine.Replace("\r", "").Replace("\n", "").Split(new string[] { "~" }, StringSplitOptions.None);

                        for (int j = 0; j <= arr.Length - 1; j++)
                        {
                            // The opening check runs before the closing one, and a segment cannot
                            // be both NM1 and HL or SE. The flag set here stays on for the
                            // following segments until an HL or SE arrives.
                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "NM1")
                            {
                                if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "QC")
                                {
                                    IsRPT53ResponseFile = true;
                                }
                            }

                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "HL" || arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "SE")
                            {
                                IsRPT53ResponseFile = false;
                            }

                            if (IsRPT53ResponseFile == true)
                            {
                                if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "TRN")
                                {
                                    if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "2")
                                    {
                                        // Example: TRN*2*PCN01-1234567 has a 13-character trace,
                                        // so it passes the length test, and the part after the
                                        // first '-', 1234567, becomes ClaimSubmissionNo. A trace
                                        // of ten characters or fewer is ignored.
                                        if (arr[j].Split('*').GetValue(2).ToString().Replace(" ", "").Length > 10)
                                        {
                                            if (arr[j + 1].Split('*').GetValue(0).ToString().Replace(" ", "") == "STC")
                                            {
                                                // STC element 1 is a composite, and only the part
                                                // before ':' is compared, so A2:20 counts as A2.
                                                string FDResponse = arr[j + 1].Split('*').GetValue(1).ToString();
                                                if (FDResponse.Split(':').GetValue(0).ToString() == "A2")
                                                {
                                                    DataRow dr = dt.NewRow();
                                                    string FResponse = arr[j + 1].Split('*').GetValue(1).ToString();
                                                    strAcceptanceMessage = FResponse.Split(':').GetValue(0).ToString();

                                                    if (strAcceptanceMessage == "A2")
                                                    {
                                                        dr["RejectionMessage"] = "ACCEPTED";
                                                        dr["VC_FileName"] = strFileName;
                                                        // Convert.ToInt64 throws when the part after '-' is
                                                        // not numeric, and GetValue(1) throws when there is
                                                        // no '-'. Either case ends the run in the outer
                                                        // catch before UpdateRPT53ClaimStatuses is reached.
                                                        dr["ClaimSubmissionNo"] = Convert.ToInt64(arr[j].Split('*').GetValue(2).ToString().Split('-').GetValue(1).ToString().Replace(" ", ""));
                                                        dr["VC_Report_Type"] = "RPT-53";
                                                    }

                                                    dt.Rows.Add(dr);
                                                }
                                            }
                                        }
                                    }
                                }
                            }
                        }
                    }

                    UpdateRPT53ClaimStatuses(dt);
                    Logger.LogToDB(connstr, MessageType.Info, "Done Read_RPT11_EMDEONFiles... ", SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                }
            }
            catch (Exception ex)
            {
                String ERR = "ERROR_Read_RPT11_EMDEONFiles : " + ex.Message;
                Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
            }
        }

        /// <summary>
        /// Parses stored RPT-11 responses, which separate elements with '|' and records with '~',
        /// into rejection rows. An MH record opens a section and MT closes it. Inside, a CI record
        /// sets the current claim number (the text after the first '-' in element 7) and the
        /// submitter from element 14. Each PS record then adds a row with its element 14 as the
        /// message, paired with the most recent CI. Rows go to prc_InsertRejections in one call,
        /// and only when responses were found. An exception anywhere aborts the run and saves
        /// nothing.
        /// </summary>
        public void Read_RPT11_EMDEONFiles()
        {
            string strLine;
            bool IsRPT11ResponseFile = false;
            DataRow dr = null;

            DataTable dt = GetRejectionTable();

            String strRejMessage, strClaimNo;
            strRejMessage = strClaimNo = "";

            String strFileName = "";
            String initiatedBy = "";
            try
            {

                DataSet dtResponses = Get_RPT_11_Reponses();
                Logger.LogToDB(connstr, MessageType.Info, "Processing Read_RPT11_EMDEONFiles... ", SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                if (dtResponses.Tables.Count > 0 && dtResponses.Tables[0].Rows.Count > 0)
                {

                    int intCount = dtResponses.Tables[0].Rows.Count;

                    for (int i = 0; i < intCount; i++)
                    {
                        strLine = dtResponses.Tables[0].Rows[i]["vc_emdeon_response"].ToString();
                        strFileName = dtResponses.Tables[0].Rows[i]["vc_file_name"].ToString();
                        String[] arr = strLine.Replace("\r", "").Replace("\n", "").Split(new string[] { "~" }, StringSplitOptions.None);

                        for (int j = 0; j <= arr.Length - 1; j++)
                        {
                            if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "MH")
                            {
                                arr[j].Split('|').GetValue(8).ToString().Replace(" ", "");
                                arr[j].Split('|').GetValue(6).ToString().Replace(" ", "");
                                IsRPT11ResponseFile = true;
                            }

                            // Checks run in the order MH, then CI and PS, then MT. An MH record
                            // therefore opens the section before later records are examined, and
                            // MT closes it only after the current record is handled.
                            if (IsRPT11ResponseFile == true)
                            {

                                if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "CI")
                                {

                                    string strTraceNo = arr[j].Split('|').GetValue(7).ToString().Replace(" ", "");
                                    strClaimNo = strTraceNo.Split('-').GetValue(1).ToString();
                                    initiatedBy = arr[j].Split('|').GetValue(14).ToString().Replace(" ", "");
                                }

                                if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "PS")
                                {
                                    strRejMessage = arr[j].Split('|').GetValue(14).ToString();
                                    dr = dt.NewRow();
                                    // strClaimNo is text, and the Int64 column converts it on
                                    // assignment. Text that is not a number throws here and aborts
                                    // the run, including a PS that arrives before any CI.
                                    dr["ClaimSubmissionNo"] = strClaimNo;
                                    dr["VC_Report_Type"] = "RPT-11";
                                    dr["RejectionMessage"] = strRejMessage;
                                    dr["VC_LoggedBy"] = initiatedBy;
                                    dr["VC_FileName"] = strFileName;
                                    dt.Rows.Add(dr);
                                }
                            }

                            if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "MT")
                            {
                                IsRPT11ResponseFile = false;
                            }

                        }
                    }

                    UpdateCH_ClaimStatuses(dt);
                    Logger.LogToDB(connstr, MessageType.Info, "Done Read_RPT11_EMDEONFiles... ", SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                }
            }
            catch (Exception ex)
            {
                String ERR = "ERROR_Read_RPT11_EMDEONFiles : " + ex.Message;
                Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
            }
        }

        /// <summary>
        /// Same pipe-delimited walk as Read_RPT11_EMDEONFiles for RPT-05 responses, with two
        /// differences: the section opens only when MH element 8 is exactly 05, and rows come from
        /// CE records, whose element 10 is the message. strReportType holds that 05, so
        /// VC_Report_Type becomes RPT-05. UpdateCH_ClaimStatuses is called after the if, so it runs
        /// even when no responses were returned and then sends an empty table.
        /// </summary>
        public void Read_RPT05_EMDEONFiles()
        {
            string strLine;
            string strReportType = "";
            bool IsRPT05ResponseFile = false;
            DataRow dr = null;

            DataTable dt = GetRejectionTable();

            String strRejMessage, strClaimNo;
            strRejMessage = strClaimNo = "";

            String strFileName = "";
            String initiatedBy = "";
            try
            {
                Logger.LogToDB(connstr, MessageType.Info, "Processing Read_RPT05_EMDEONFiles... ", SourceType.ERAReader, "svcuser", System.DateTime.Now, true);

                DataSet dtResponses = Get_RPT_Reponses("RPT05");
                if (dtResponses.Tables.Count > 0 && dtResponses.Tables[0].Rows.Count > 0)
                {

                    int intCount = dtResponses.Tables[0].Rows.Count;

                    for (int i = 0; i < intCount; i++)
                    {

                        strLine = dtResponses.Tables[0].Rows[i]["vc_emdeon_response"].ToString();
                        strFileName = dtResponses.Tables[0].Rows[i]["vc_file_name"].ToString();
                        String[] arr = strLine.Replace("\r", "").Replace("\n", "").Split(new string[] { "~" }, StringSplitOptions.None);

                        for (int j = 0; j <= arr.Length - 1; j++)
                        {

                            if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "MH")
                            {
                                if (arr[j].Split('|').GetValue(8).ToString().Replace(" ", "") == "05")
                                {
                                    strReportType = arr[j].Split('|').GetValue(8).ToString().Replace(" ", "");
                                    arr[j].Split('|').GetValue(6).ToString().Replace(" ", "");
                                    IsRPT05ResponseFile = true;
                                }
                            }

                            if (IsRPT05ResponseFile == true)
                            {
                                if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "CI")
                                {
                                    string strTraceNo = arr[j].Split('|').GetValue(7).ToString().Replace(" ", "");
                                    strClaimNo = strTraceNo.Split('-').GetValue(1).ToString();
                                    initiatedBy = arr[j].Split('|').GetValue(14).ToString().Replace(" ", "");
                                }

                                if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "CE")
                                {
                                    strRejMessage = arr[j].Split('|').GetValue(10).ToString();
                                    dr = dt.NewRow();
                                    dr["ClaimSubmissionNo"] = strClaimNo;
                                    dr["VC_Report_Type"] = "RPT-" + strReportType;
                                    dr["RejectionMessage"] = strRejMessage;
                                    dr["VC_LoggedBy"] = initiatedBy;
                                    dr["VC_FileName"] = strFileName;
                                    dt.Rows.Add(dr);
                                }
                            }

                            if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "MT")
                            {
                                IsRPT05ResponseFile = false;
                            }
                        }
                    }
                }

                UpdateCH_ClaimStatuses(dt);
                Logger.LogToDB(connstr, MessageType.Info, "Done Read_RPT05_EMDEONFiles... ", SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
            }
            catch (Exception ex)
            {
                String ERR = "ERROR_Read_RPT05_EMDEONFiles : " + ex.Message;
                Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
            }
        }

        /// <summary>
        /// Creates or overwrites the fixed text file on every call, because StreamWriter opens it
        /// without append. The using block closes it so the next call can open it again.
        /// </summary>
        public void WriteToFile(String str)
        {
            using (StreamWriter wrt = new StreamWriter(@"C:\Welrarel\file.txt"))
            {
                wrt.WriteLine("Line is " + str);
            }
        }

        /// <summary>
        /// Downloads new files from the SFTP folder named 277, using host, user and password from
        /// app settings, then parses whatever the database lists as unread. Files are taken oldest
        /// first and placed under filelocation in a folder named for their own creation date,
        /// created on demand. A file is fetched only when Is_TriZetto_277File_Downloaded reports no
        /// record of its name, and it is recorded right after the download. Connection or download
        /// errors stop the loop and go to TrizettoError, but Read277DownloadedFile still runs, so
        /// files recorded on earlier runs are parsed even when the server cannot be reached.
        /// </summary>
        public void SchedularCallback_Elapsed()
        {
            Sftp s = new Sftp();
            try
            {
                // Connect to the server and log in
                s.Connect(System.Configuration.ConfigurationManager.AppSettings["TrizettoSftpHost"]);
                s.Login(System.Configuration.ConfigurationManager.AppSettings["TrizettoSftpUser"], System.Configuration.ConfigurationManager.AppSettings["TrizettoSftpPassword"]);
                s.ChangeDirectory("277");

                String strRetResult = "";
                String d = "";
                String p = "";
                // The listing is materialized and sorted by Created before any download, so files
                // are fetched in creation order.
                List<SftpItem> filesInFTP = new List<SftpItem>(from file in s.GetList()
                                                               orderby file.Created
                                                               select file);

                foreach (SftpItem _file in filesInFTP)
                {
                    // The folder name comes from each file's own creation date, so files from one
                    // listing can land in different folders.
                    d = _file.Created.ToString("yyyy-MM-dd");
                    p = filelocation + d + "/";
                    if (!Directory.Exists(p))
                    {
                        Directory.CreateDirectory(p);
                    }

                    strRetResult = strRetResult + " , " + _file.Name;

                    if (!Is_TriZetto_277File_Downloaded(_file.Name))
                    {
                        // The download comes before the record insert, so a record exists only for
                        // a file that reached disk. An insert failure is swallowed into
                        // TrizettoError and the loop continues with the next file.
                        s.GetFile(_file.Name, p + _file.Name);
                        Insertdownloaded277fileInfo(_file.Name, p);
                    }
                }
            }

            catch (Exception ex)
            {
                TrizettoError += ex.Message;
            }
            finally
            {
                s.Dispose();
            }
            // Runs after finally has disposed the SFTP session, whether or not the downloads
            // succeeded. Any argument other than RPA selects Trizetto_Process277Files in
            // Read277DownloadedFile.
            Read277DownloadedFile("Trizetto");
        }

        public void ReadAndInsert()
        {
            string fileName = "";
            String strFilePath = @"D:\\ERAReader\2018-05-28\";
            DirectoryInfo directory = new DirectoryInfo(strFilePath);
            foreach (FileInfo file in directory.GetFiles().OrderBy(f => f.CreationTime))
            {
                fileName = file.Name;
            }
        }

        /// <summary>
        /// Same download-then-parse cycle against the reports folder of the server named in the
        /// RPASftp settings. Every listed file is first reported through RPAReadFilesByOpteli with
        /// its name and timestamps, whether or not it is downloaded. Only names containing _277.INS
        /// or .REC are fetched, into a folder dated by the run, and only when
        /// Is_RPA_277File_Downloaded finds no record for that name and folder. Errors are logged
        /// through LogtoDB with message and stack trace, and Read277DownloadedFile("RPA") runs
        /// whatever happened.
        /// </summary>
        public void RPA_DownLoadAndRead_277()
        {
            Sftp s = new Sftp();
            // Captured once, so every file in the run shares one folder name even if the run
            // crosses midnight.
            DateTime dtToday = DateTime.Now;
            try
            {
                // Connect to the server and log in
                s.Connect(System.Configuration.ConfigurationManager.AppSettings["RPASftpHost"]);
                s.Login(System.Configuration.ConfigurationManager.AppSettings["RPASftpUser"], System.Configuration.ConfigurationManager.AppSettings["RPASftpPassword"]);
                s.ChangeDirectory("reports");
                String d = "";
                String p = "";

                List<SftpItem> filesInFTP = new List<SftpItem>(from file in s.GetList()
                                                               orderby file.Created
                                                               select file);
                foreach (SftpItem _file in filesInFTP)
                {
                    RPAReadFilesByOpteli(_file.Name, _file.Created, _file.Modified);
                    d = dtToday.ToString("yyyy-MM-dd");
                    p = RPAFilelocation + d + "/";
                    if (!Directory.Exists(p))
                    {
                        Directory.CreateDirectory(p);
                    }

                    if (!Is_RPA_277File_Downloaded(_file.Name, p))
                    {
                        // Other names in the folder are reported above but are never downloaded.
                        if (_file.Name.Contains("_277.INS") || _file.Name.Contains(".REC"))
                        {
                            s.GetFile(_file.Name, p + _file.Name);
                            InsertdownloadedRPA277fileInfo(_file.Name, p, "");
                        }
                    }

                }
            }

            catch (Exception ex)
            {
                LogtoDB("RPADownLoadError + : " + ex.Message + " , " + ex.StackTrace);
            }
            finally
            {
                s.Dispose();
            }
            Read277DownloadedFile("RPA");
        }

        /// <summary>
        /// Records one listed file's name and its created and modified times through
        /// dbo.tbl_RPAReadFilesByOpteli. Errors are appended to TrizettoError, so a failure here
        /// does not stop the download loop that calls it.
        /// </summary>
        public bool RPAReadFilesByOpteli(String FileName, DateTime CreatedDateOnFile, DateTime Modifieddateonfile)
        {
            using (SqlConnection conn = new SqlConnection(connstr))
            {
                bool bRetResult = false;

                try
                {
                    SqlCommand cmd = new SqlCommand();
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;
                    cmd.CommandText = "dbo.tbl_RPAReadFilesByOpteli";
                    cmd.Parameters.AddWithValue("@FileName", FileName);
                    cmd.Parameters.AddWithValue("@CreatedDateOnFile", CreatedDateOnFile);
                    cmd.Parameters.AddWithValue("@Modifieddateonfile", Modifieddateonfile);
                    cmd.Connection = conn;
                    conn.Open();
                    cmd.ExecuteNonQuery();
                }
                catch (Exception ex)
                {
                    TrizettoError += ex.Message;
                    bRetResult = false;
                }
                return bRetResult;
            }

        }

        /// <summary>
        /// Writes str as an Error entry with source Undefined and user RPA Reader, through the same
        /// Logger and connection string as the rest of the class.
        /// </summary>
        protected void LogtoDB(String str)
        {
            Logger.LogToDB(connstr, MessageType.Error, str, SourceType.Undefined, "RPA Reader", DateTime.Now, true);
        }

        /// <summary>
        /// Parses every file the database lists as unread for one channel. CH equal to RPA,
        /// compared case-sensitively, uses GetRPA_Unread277_FileInfo and RPA_Process_277CA_Files;
        /// any other value uses the other list and Trizetto_Process277Files. Each row gives a file
        /// name and a download folder that are joined directly, so the stored folder must end with
        /// a separator, as both download methods ensure. A failure on one file is appended to
        /// TrizettoError and the loop moves on; the half-second pause follows only files that did
        /// not throw.
        /// </summary>
        public void Read277DownloadedFile(String CH)
        {
            DataSet ds = null;
            if (CH == "RPA")
            {
                ds = GetRPA_Unread277_FileInfo();
            }
            else
            {
                ds = GetTrizetto_Unread277_FileInfo();
            }
            string strFileName = "";
            string strDownLoadedPath = "";
            string sres = "";
            try
            {
                if (ds.Tables.Count > 0 && ds.Tables[0].Rows.Count > 0)
                {
                    foreach (DataRow drfile in ds.Tables[0].Rows)
                    {
                        strFileName = drfile["VC_T277FileName"].ToString();
                        strDownLoadedPath = drfile["VC_Downloaded_Path"].ToString();
                        try
                        {
                            if (CH == "RPA")
                            {
                                sres = RPA_Process_277CA_Files(strFileName, strDownLoadedPath);
                                // The RPA parser returns 0 on success or the accumulated
                                // TrizettoError text on failure, and that string is stored as the
                                // file's read status against the full path. The other channel
                                // stores no status here.
                                CH_FileReadStatus(strDownLoadedPath + strFileName, sres);
                            }
                            else
                            {
                                Trizetto_Process277Files(strFileName, strDownLoadedPath);
                            }
                            System.Threading.Thread.Sleep(500);
                        }
                        catch (Exception ex)
                        {
                            TrizettoError += ex.Message;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                TrizettoError += ex.Message;
            }
        }

        public bool Is_TriZetto_277File_Downloaded(String FileName)
        {
            using (SqlConnection conn = new SqlConnection(connstr))
            {
                bool bRetResult = false;

                try
                {
                    SqlCommand cmd = new SqlCommand();
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;
                    cmd.CommandText = "dbo.Is_TriZetto_277File_Downloaded";
                    cmd.Parameters.AddWithValue("@FileName", FileName);
                    cmd.Parameters.AddWithValue("@Path", "");
                    cmd.Connection = conn;
                    conn.Open();
                    bRetResult = cmd.ExecuteReader().HasRows;
                }
                catch (Exception ex)
                {
                    TrizettoError += ex.Message;
                    bRetResult = false;
                }
                return bRetResult;
            }

        }

        /// <summary>
        /// Stores a read status through dbo.prc_CH_FileReadStatus; Read277DownloadedFile passes
        /// folder plus name as FileName. Errors are appended to TrizettoError rather than thrown,
        /// so the file loop keeps going.
        /// </summary>
        public bool CH_FileReadStatus(String FileName, String FileReadStatus)
        {
            using (SqlConnection conn = new SqlConnection(connstr))
            {
                bool bRetResult = false;

                try
                {
                    SqlCommand cmd = new SqlCommand();
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;
                    cmd.CommandText = "dbo.prc_CH_FileReadStatus";
                    cmd.Parameters.AddWithValue("@FileName", FileName);
                    cmd.Parameters.AddWithValue("@Status", FileReadStatus);
                    cmd.Connection = conn;
                    conn.Open();
                    cmd.ExecuteNonQuery();
                }
                catch (Exception ex)
                {
                    TrizettoError += ex.Message;
                    bRetResult = false;
                }
                return bRetResult;
            }
        }

        public bool Is_RPA_277File_Downloaded(String FileName, String DownLoadPath)
        {
            using (SqlConnection conn = new SqlConnection(connstr))
            {
                bool bRetResult = false;

                try
                {
                    SqlCommand cmd = new SqlCommand();
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;
                    cmd.CommandText = "dbo.Is_TriZetto_277File_Downloaded";
                    cmd.Parameters.AddWithValue("@FileName", FileName);
                    cmd.Parameters.AddWithValue("@Path", DownLoadPath);
                    cmd.Connection = conn;
                    conn.Open();
                    bRetResult = cmd.ExecuteReader().HasRows;
                }
                catch (Exception ex)
                {
                    TrizettoError += ex.Message;
                    bRetResult = false;
                }
                return bRetResult;
            }

        }

        /// <summary>
        /// Records a downloaded file's name and folder through prc_I_Trizetto277downloadedFileInfo.
        /// The folder is stored apart from the name, and Read277DownloadedFile later joins the two
        /// by concatenation. Failures go to TrizettoError instead of stopping the download loop.
        /// </summary>
        protected void Insertdownloaded277fileInfo(string fileName, string filepath)
        {
            try
            {
                using (SqlConnection sqlConn = new SqlConnection(connstr))
                {
                    SqlCommand cmd = sqlConn.CreateCommand();
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;
                    cmd.CommandText = "dbo.prc_I_Trizetto277downloadedFileInfo";
                    cmd.Parameters.AddWithValue("@fileName", fileName);
                    cmd.Parameters.AddWithValue("@filepath", filepath);

                    sqlConn.Open();
                    cmd.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                TrizettoError += ex.Message;
            }
        }

        /// <summary>
        /// Same as Insertdownloaded277fileInfo for prc_I_RPA277downloadedFileInfo, with a third
        /// argument for file contents.
        /// </summary>
        protected void InsertdownloadedRPA277fileInfo(string fileName, string filepath, string filecontents)
        {
            try
            {
                using (SqlConnection sqlConn = new SqlConnection(connstr))
                {
                    SqlCommand cmd = sqlConn.CreateCommand();
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;
                    cmd.CommandText = "dbo.prc_I_RPA277downloadedFileInfo";
                    cmd.Parameters.AddWithValue("@fileName", fileName);
                    cmd.Parameters.AddWithValue("@filepath", filepath);
                    cmd.Parameters.AddWithValue("@filecontents", filecontents);
                    sqlConn.Open();
                    cmd.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                TrizettoError += ex.Message;
            }
        }

        /// <summary>
        /// Returns the unread file list from prc_GetTrizetto_Unread277_FileInfo;
        /// Read277DownloadedFile reads its VC_T277FileName and VC_Downloaded_Path columns. A failed
        /// fill leaves an empty DataSet, which the caller treats as no files. Open sits outside the
        /// try, so its failure reaches the caller.
        /// </summary>
        protected DataSet GetTrizetto_Unread277_FileInfo()
        {
            DataSet ds = new DataSet();
            using (SqlConnection sqlConn = new SqlConnection(connstr))
            {
                SqlCommand cmd = sqlConn.CreateCommand();
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "prc_GetTrizetto_Unread277_FileInfo";
                sqlConn.Open();
                try
                {
                    SqlDataAdapter da = new SqlDataAdapter(cmd);
                    da.Fill(ds);
                }
                catch (Exception ex)
                {
                    TrizettoError += ex.Message;
                }
            }
            return ds;
        }

        /// <summary>
        /// Same as GetTrizetto_Unread277_FileInfo for the RPA list through
        /// prc_GetRPA_Unread277_FileInfo.
        /// </summary>
        protected DataSet GetRPA_Unread277_FileInfo()
        {
            DataSet ds = new DataSet();
            using (SqlConnection sqlConn = new SqlConnection(connstr))
            {
                SqlCommand cmd = sqlConn.CreateCommand();
                cmd.CommandType = System.Data.CommandType.StoredProcedure;
                cmd.CommandText = "prc_GetRPA_Unread277_FileInfo";
                sqlConn.Open();
                try
                {
                    SqlDataAdapter da = new SqlDataAdapter(cmd);
                    da.Fill(ds);
                }
                catch (Exception ex)
                {
                    TrizettoError += ex.Message;
                }
            }
            return ds;
        }

        /// <summary>
        /// Parses one downloaded 277 file into claim-status rows and sends them in one call to
        /// UpdateCH_ClaimStatusesTrz. The file is read whole, CR and LF are stripped, and it is
        /// split into segments on '~' and elements on '*'. Each segment is handled in its own try,
        /// so a malformed segment is recorded in TrizettoError and skipped while the rest of the
        /// file is still read. clientId comes from the NPI of the latest NM1*85 and applies to
        /// every following claim until the next NM1*85.
        /// </summary>
        protected void Trizetto_Process277Files(string FileName, String Filepath)
        {
            DataTable dt = GetClaimsTableType();

            try
            {
                Client c;
                // The file is read fully before parsing, so its handle is released before the
                // database call at the end.
                using (System.IO.StreamReader reader = new System.IO.StreamReader(Filepath + FileName))
                {
                    string result = reader.ReadToEnd();
                    reader.Close();
                    String strSTCCode = "";

                    String[] arr = result.Replace("\r", "").Replace("\n", "").Split(new string[] { "~" }, StringSplitOptions.None);
                    bool IsRPTTRESponseFile = false;
                    decimal clientId = 0;
                    String NPICode = "";

                    for (int j = 0; j <= arr.Length - 1; j++)
                    {
                        try
                        {

                            // HL or SE closes the patient section, so a section opened by NM1*QC
                            // ends at the next hierarchy level or at the end of the transaction.
                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "HL" || arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "SE")
                            {
                                IsRPTTRESponseFile = false;
                            }


                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "NM1")
                            {
                                if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "85")
                                {
                                    try
                                    {
                                        // GetValue throws rather than returning null when the
                                        // segment has fewer than ten elements, so a short NM1*85
                                        // reaches the catch and sets clientId to 0. The NPI is
                                        // encrypted before the lookup, so the client is matched on
                                        // the encrypted form.
                                        if (arr[j].Split('*').GetValue(9) != null)
                                        {
                                            NPICode = arr[j].Split('*').GetValue(9).ToString().Replace(" ", "");
                                            c = new Client();
                                            clientId = c.GetClientIdNPI(DAL.Cryptography.Encrypt(NPICode));
                                        }
                                        else
                                            clientId = 0;
                                    }
                                    catch
                                    {
                                        clientId = 0;
                                    }
                                }
                            }


                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "NM1")
                            {
                                if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "QC")
                                {
                                    IsRPTTRESponseFile = true;
                                }
                            }

                            if (IsRPTTRESponseFile == true)
                            {
                                if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "TRN")
                                {
                                    if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "2")
                                    {
                                        // Only a TRN*2 with a trace longer than 10 characters and
                                        // an STC as the very next segment is considered, and the
                                        // STC code before ':' must be A0, A2 or A7. A TRN as the
                                        // last segment makes arr[j + 1] throw, and the per-segment
                                        // catch records it.
                                        if (arr[j].Split('*').GetValue(2).ToString().Replace(" ", "").Length > 10)
                                        {
                                            if (arr[j + 1].Split('*').GetValue(0).ToString().Replace(" ", "") == "STC")
                                            {
                                                strSTCCode = arr[j + 1].Split('*').GetValue(1).ToString();
                                                if (
                                                    strSTCCode.Split(':').GetValue(0).ToString() == "A0"
                                                    || strSTCCode.Split(':').GetValue(0).ToString() == "A7"
                                                    || strSTCCode.Split(':').GetValue(0).ToString() == "A2"
                                                    )
                                                {
                                                    String Cnumber = arr[j].Split('*').GetValue(2).ToString();
                                                    // The parsed value is discarded, but the parse
                                                    // throws when the text after '-' is not a number or
                                                    // there is no '-'. Such a claim is skipped by the
                                                    // per-segment catch before any row is created.
                                                    Convert.ToInt64(Cnumber.Split('-').GetValue(1).ToString().Replace(" ", ""));

                                                    DataRow dr = dt.NewRow();
                                                    dr["VC_FileName"] = FileName;
                                                    Cnumber = arr[j].Split('*').GetValue(2).ToString();
                                                    dr["N_ClaimNumber"] = Convert.ToInt64(Cnumber.Split('-').GetValue(1).ToString().Replace(" ", ""));
                                                    dr["VC_ClearingHouse"] = "TRIZETTO";
                                                    dr["ClientID"] = clientId;
                                                    Cnumber = arr[j + 1].Split('*').GetValue(1).ToString();
                                                    strSTCCode = Cnumber.Split(':').GetValue(0).ToString();
                                                    // A0 and A2 map to ACCEPTED. A7 maps to REJECTED and
                                                    // takes STC element 12, counting the STC id as
                                                    // element 0, as the reason. An A7 STC with fewer
                                                    // than 13 elements throws before Rows.Add, so that
                                                    // claim gets no row.
                                                    switch (strSTCCode)
                                                    {
                                                        case "A0":
                                                        case "A2":
                                                            dr["VC_ClaimStatus"] = "ACCEPTED";
                                                            break;
                                                    }
                                                    if (strSTCCode == "A7")
                                                    {
                                                        dr["VC_ClaimStatus"] = "REJECTED";
                                                        dr["VC_RejectionReason"] = arr[j + 1].Split('*').GetValue(12).ToString();
                                                    }
                                                    dt.Rows.Add(dr);
                                                }
                                            }
                                        }
                                    }
                                }
                            }
                        }
                        catch (Exception ex)
                        {
                            TrizettoError += ex.Message;
                        }
                    }
                }
                // Called once per file after the loop, so rows from every readable segment are
                // saved together. If the file cannot be opened, the outer catch skips this call.
                UpdateCH_ClaimStatusesTrz(dt);
            }
            catch (Exception ex)
            {
                TrizettoError += ex.Message;
            }
        }

        /// <summary>
        /// Same segment walk as Trizetto_Process277Files, but the status comes from STC element 3:
        /// WQ gives ACCEPTED, U gives REJECTED with element 12 as the reason, and any other value
        /// leaves VC_ClaimStatus empty while the row is still added. The Filepath argument is
        /// replaced by a fixed folder on entry, so only FileName chooses the file.
        /// </summary>
        public void RPA_Process277Files(string FileName, String Filepath)
        {
            Filepath = @"C:\Users\appuser\Desktop\ERA\";
            DataTable dt = GetClaimsTableType();

            try
            {
                Client c;
                using (System.IO.StreamReader reader = new System.IO.StreamReader(Filepath + FileName))
                {
                    string result = reader.ReadToEnd();
                    reader.Close();
                    String strSTCCode = "";

                    String[] arr = result.Replace("\r", "").Replace("\n", "").Split(new string[] { "~" }, StringSplitOptions.None);
                    bool IsRPTTRESponseFile = false;
                    decimal clientId = 0;
                    String NPICode = "";

                    for (int j = 0; j <= arr.Length - 1; j++)
                    {
                        try
                        {

                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "HL" || arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "SE")
                            {
                                IsRPTTRESponseFile = false;
                            }


                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "NM1")
                            {
                                if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "85")
                                {
                                    try
                                    {
                                        if (arr[j].Split('*').GetValue(9) != null)
                                        {
                                            NPICode = arr[j].Split('*').GetValue(9).ToString().Replace(" ", "");
                                            c = new Client();
                                            clientId = c.GetClientIdNPI(DAL.Cryptography.Encrypt(NPICode));
                                        }
                                        else
                                            clientId = 0;
                                    }
                                    catch
                                    {
                                        clientId = 0;
                                    }
                                }
                            }


                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "NM1")
                            {
                                if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "QC")
                                {
                                    IsRPTTRESponseFile = true;
                                }
                            }

                            if (IsRPTTRESponseFile == true)
                            {
                                if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "TRN")
                                {
                                    if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "2")
                                    {
                                        if (arr[j].Split('*').GetValue(2).ToString().Replace(" ", "").Length > 10)
                                        {
                                            if (arr[j + 1].Split('*').GetValue(0).ToString().Replace(" ", "") == "STC")
                                            {
                                                strSTCCode = arr[j + 1].Split('*').GetValue(1).ToString();
                                                if (
                                                    strSTCCode.Split(':').GetValue(0).ToString() == "A0"
                                                    || strSTCCode.Split(':').GetValue(0).ToString() == "A7"
                                                    || strSTCCode.Split(':').GetValue(0).ToString() == "A2"
                                                    )
                                                {
                                                    String Cnumber = arr[j].Split('*').GetValue(2).ToString();
                                                    Convert.ToInt64(Cnumber.Split('-').GetValue(1).ToString().Replace(" ", ""));

                                                    DataRow dr = dt.NewRow();
                                                    dr["VC_FileName"] = FileName;
                                                    Cnumber = arr[j].Split('*').GetValue(2).ToString();
                                                    dr["N_ClaimNumber"] = Convert.ToInt64(Cnumber.Split('-').GetValue(1).ToString().Replace(" ", ""));
                                                    dr["VC_ClearingHouse"] = "RPA";
                                                    dr["ClientID"] = clientId;
                                                    Cnumber = arr[j + 1].Split('*').GetValue(1).ToString();
                                                    strSTCCode = Cnumber.Split(':').GetValue(0).ToString();
                                                    // The code before ':' taken just above is replaced
                                                    // by element 3, which is what the WQ and U tests
                                                    // read.
                                                    strSTCCode = arr[j + 1].Split('*').GetValue(3).ToString();
                                                    if (strSTCCode == "WQ")
                                                    {
                                                        dr["VC_ClaimStatus"] = "ACCEPTED";
                                                    }
                                                    if (strSTCCode == "U")
                                                    {
                                                        dr["VC_ClaimStatus"] = "REJECTED";
                                                        dr["VC_RejectionReason"] = arr[j + 1].Split('*').GetValue(12).ToString();
                                                    }
                                                    dt.Rows.Add(dr);
                                                }
                                            }
                                        }
                                    }
                                }
                            }
                        }
                        catch (Exception ex)
                        {
                            TrizettoError += ex.Message;
                        }
                    }
                }
                var intCount = dt.Rows.Count.ToString();
            }
            catch (Exception ex)
            {
                TrizettoError += ex.Message;
            }
        }

        /// <summary>
        /// Parses one 277CA file into one status row per ST*277 to SE transaction and saves them in
        /// one call to UpdateCH_ClaimStatusesTrz. Unlike the other 277 parsers, it keeps a row open
        /// for the whole transaction: ST*277 creates it, NM1*85 sets the client, NM1*QC opens the
        /// patient section, TRN*2 gives the claim number, STC fills the status, REF*1K and REF*D9
        /// add reference numbers, and SE adds the row and resets state. It returns 0 on success or
        /// the whole TrizettoError text when the file cannot be read or saved.
        /// </summary>
        public String RPA_Process_277CA_Files(string FileName, String Filepath)
        {
            DataTable dt = GetClaimsTableType();
            Client c;
            String iret = "0";
            try
            {
                using (System.IO.StreamReader reader = new System.IO.StreamReader(Filepath + FileName))
                {
                    string result = reader.ReadToEnd();
                    reader.Close();
                    String rejectionReason = "";

                    String[] arr = result.Replace("\r", "").Replace("\n", "").Split(new string[] { "~" }, StringSplitOptions.None);

                    bool IsRPTTRESponseFile = false;
                    bool IStransaction277 = false;
                    bool hasClaimTrace = false;
                    long claimNumber = 0;
                    DataRow dr = null;
                    String STCResult = "";
                    String ProDt = "";
                    String PatientControlNumber = "";

                    decimal clientId = 0;
                    String NPICode = "";

                    for (int j = 0; j <= arr.Length - 1; j++)
                    {
                        try
                        {
                            // A new row starts at ST only for transaction set 277. Any other ST
                            // leaves IStransaction277 false, so its NM1, TRN and STC segments are
                            // ignored.
                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "ST")
                            {
                                if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "277")
                                {
                                    IStransaction277 = true;
                                    dr = dt.NewRow();
                                }
                            }

                            if (IStransaction277)
                            {
                                if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "NM1")
                                {
                                    if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "85")
                                    {
                                        try
                                        {
                                            if (arr[j].Split('*').GetValue(9) != null)
                                            {
                                                NPICode = arr[j].Split('*').GetValue(9).ToString().Replace(" ", "");
                                                c = new Client();
                                                clientId = c.GetClientIdNPI(DAL.Cryptography.Encrypt(NPICode));
                                            }
                                            else
                                                clientId = 0;
                                        }
                                        catch
                                        {
                                            clientId = 0;
                                        }
                                    }
                                }
                            }

                            if (IStransaction277)
                            {
                                if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "NM1")
                                {
                                    if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "QC")
                                    {
                                        IsRPTTRESponseFile = true;
                                    }
                                }
                            }

                            if (IStransaction277)
                            {
                                if (IsRPTTRESponseFile)
                                {
                                    if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "TRN")
                                    {
                                        if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "2")
                                        {
                                            if (arr[j].Split('*').GetValue(2).ToString().Replace(" ", "").Length > 10)
                                            {
                                                // hasClaimTrace is set before the number is parsed.
                                                // If the text after '-' is not numeric, the parse
                                                // throws, claimNumber stays 0, and the claimNumber >
                                                // 0 test keeps the following STC from filling the
                                                // row. Example: trace PCN01-1234567 gives
                                                // claimNumber 1234567 and the full trace as
                                                // PatientControlNumber.
                                                hasClaimTrace = true;

                                                String strFileNameClaimNumber = arr[j].Split('*').GetValue(2).ToString();
                                                claimNumber = Convert.ToInt64(strFileNameClaimNumber.Split('-').GetValue(1).ToString().Replace(" ", ""));
                                                PatientControlNumber = arr[j].Split('*').GetValue(2).ToString();
                                            }
                                        }
                                    }
                                }
                            }

                            if (hasClaimTrace)
                            {
                                // Every STC after the trace rewrites the row, so the last decisive
                                // STC in the transaction sets the status. Rejection reasons
                                // accumulate: two U segments with reasons X and Y give " : X : Y",
                                // while a later WQ sets ACCEPTED and clears the reason collected
                                // so far.
                                if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "STC" && claimNumber > 0)
                                {
                                    dr["VC_FileName"] = FileName;
                                    dr["N_ClaimNumber"] = claimNumber;
                                    dr["VC_ClearingHouse"] = "RPA";
                                    dr["ClientID"] = clientId;
                                    dr["FilePath"] = Filepath;
                                    dr["PatientControlNumber"] = PatientControlNumber;

                                    STCResult = arr[j].Split('*').GetValue(3).ToString();
                                    if (STCResult == "WQ")
                                    {
                                        dr["VC_ClaimStatus"] = "ACCEPTED";
                                        rejectionReason = "";
                                    }

                                    if (STCResult == "U")
                                    {
                                        dr["VC_ClaimStatus"] = "REJECTED";
                                        rejectionReason = rejectionReason + " : " + arr[j].Split('*').GetValue(12).ToString();
                                        ProDt = arr[j].Split('*').GetValue(12).ToString();
                                        // ProcesseddDate takes the first space-separated word of
                                        // element 12 when it parses as a date in the current
                                        // culture, and otherwise falls back to STC element 2.
                                        if (CheckDate(ProDt.Split(' ').GetValue(0).ToString().Trim()))
                                            dr["ProcesseddDate"] = ProDt.Split(' ').GetValue(0).ToString().Trim();
                                        else
                                            dr["ProcesseddDate"] = arr[j].Split('*').GetValue(2).ToString();
                                    }

                                }
                            }

                            // REF segments are not tied to the transaction flags. Before the first
                            // ST*277 of the file dr is null, so a REF there throws and is skipped
                            // by the per-segment catch.
                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "REF")
                            {
                                if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "1K")
                                {
                                    dr["RPA_ICNNumber"] = arr[j].Split('*').GetValue(2).ToString();
                                }
                            }

                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "REF")
                            {
                                if (arr[j].Split('*').GetValue(1).ToString().Replace(" ", "") == "D9")
                                {
                                    dr["CH_TracerID"] = arr[j].Split('*').GetValue(2).ToString();
                                }
                            }

                            // SE completes the transaction: the collected reason is written, the
                            // row is added, and every per-transaction value except clientId is
                            // reset. A later transaction without its own NM1*85 therefore reuses
                            // the previous client.
                            if (arr[j].Split('*').GetValue(0).ToString().Replace(" ", "") == "SE")
                            {
                                dr["VC_RejectionReason"] = rejectionReason;
                                rejectionReason = "";
                                dt.Rows.Add(dr);
                                IsRPTTRESponseFile = false;
                                IStransaction277 = false;
                                hasClaimTrace = false;
                                claimNumber = 0;
                                NPICode = "";
                                PatientControlNumber = "";
                            }
                        }
                        catch (Exception ex)
                        {
                            TrizettoError += ex.Message;
                        }
                    }
                }

                // Rows are saved only after the whole file is walked. A save failure lands in the
                // outer catch, and the method then returns the accumulated error text as the
                // file's status.
                UpdateCH_ClaimStatusesTrz(dt);
                return iret;
            }
            catch (Exception ex)
            {
                TrizettoError += ex.Message;
                iret = TrizettoError;
                return iret;
            }
        }

        /// <summary>
        /// Returns whether DateTime.Parse accepts the text under the current culture, turning any
        /// parse exception into false.
        /// </summary>
        protected Boolean CheckDate(String date)
        {
            try
            {
                DateTime dt = DateTime.Parse(date);
                return true;
            }
            catch { return false; }
        }

        /// <summary>
        /// Column layout for the table-valued parameter of prc_Update_CH_ClaimStates, shared by the
        /// three 277 parsers. ID auto-increments from 1 in steps of 1, so rows get 1, 2, 3 in
        /// insertion order without the parsers setting it. Columns a parser never sets, such as
        /// FilePath in Trizetto_Process277Files, stay DBNull. Order and types must keep matching
        /// the procedure's table type, because a DataTable passed as a structured parameter is
        /// matched by column position.
        /// </summary>
        protected DataTable GetClaimsTableType()
        {
            DataTable dt = new DataTable();
            dt.TableName = "CLaimStatus";
            DataColumn col = new DataColumn();
            col = new DataColumn();
            col.ColumnName = "ID";
            col.DataType = System.Type.GetType("System.Int32");
            col.AutoIncrement = true;
            col.AutoIncrementSeed = 1;
            col.AutoIncrementStep = 1;
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "VC_FileName";
            col.DataType = System.Type.GetType("System.String");
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "N_ClaimNumber";
            col.DataType = System.Type.GetType("System.Int64");
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "VC_ClaimStatus";
            col.DataType = System.Type.GetType("System.String");
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "VC_RejectionReason";
            col.DataType = System.Type.GetType("System.String");
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "VC_ClearingHouse";
            col.DataType = System.Type.GetType("System.String");
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "ClientID";
            col.DataType = System.Type.GetType("System.Decimal");
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "FilePath";
            col.DataType = System.Type.GetType("System.String");
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "RPA_ICNNumber";
            col.DataType = System.Type.GetType("System.String");
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "ProcesseddDate";
            col.DataType = System.Type.GetType("System.String");
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "CH_TracerID";
            col.DataType = System.Type.GetType("System.String");
            dt.Columns.Add(col);

            col = new DataColumn();
            col.ColumnName = "PatientControlNumber";
            col.DataType = System.Type.GetType("System.String");
            dt.Columns.Add(col);

            return dt;
        }

        /// <summary>
        /// Row layout for prc_InsertClaimStatus, filled by the RPT52, RPT53, RPT05 and RPT11
        /// readers. Those readers write some columns under other letter cases, such as N_SEG_ID,
        /// n_seg_id and claimstatus. DataRow lookup by name falls back to a case-insensitive match,
        /// so these reach N_Seg_Id and ClaimStatus. Columns no reader sets, such as
        /// OpteliClaimNumber, the patient and client names and DOS, are sent as DBNull.
        /// </summary>
        public DataTable GetClaimStatusTable()
        {
            DataTable dt = new DataTable("ClaimStatusTable");
            dt.Columns.Add("OpteliClaimNumber", Type.GetType("System.String"));
            dt.Columns.Add("ClaimSubmissionNo", Type.GetType("System.Int64"));
            dt.Columns.Add("Patient_FN", Type.GetType("System.String"));
            dt.Columns.Add("Patient_LN", Type.GetType("System.String"));
            dt.Columns.Add("ClientName", Type.GetType("System.String"));
            dt.Columns.Add("RejectionMessage", Type.GetType("System.String"));
            dt.Columns.Add("DOS", Type.GetType("System.String"));
            dt.Columns.Add("VC_Report_Desc", Type.GetType("System.String"));
            dt.Columns.Add("N_Seg_Id", Type.GetType("System.Int64"));
            dt.Columns.Add("ClaimStatus", Type.GetType("System.String"));
            dt.Columns.Add("N837ReqId", Type.GetType("System.Int64"));
            dt.Columns.Add("ClmSub_Payer_Trace_No", Type.GetType("System.String"));
            dt.Columns.Add("transactionDate", Type.GetType("System.DateTime"));
            return dt;
        }

        /// <summary>
        /// Fetches stored RPT-52 responses from prc_Get_RPT52_X12; Read_RPT52_X12 reads vc_response
        /// and n_seg_id. Errors after Open are appended to EmdeonError and give an empty or partial
        /// DataSet.
        /// </summary>
        public DataSet Get_RPT52_X12()
        {
            SqlConnection conn = new SqlConnection(connstr);
            conn.Open();
            SqlCommand c = null;
            DataSet dta = new DataSet();
            try
            {
                c = conn.CreateCommand();
                c.CommandType = CommandType.StoredProcedure;
                c.CommandText = "prc_Get_RPT52_X12";

                SqlDataAdapter da = new SqlDataAdapter();
                da.SelectCommand = c;
                da.Fill(dta);
                return dta;
            }
            catch (Exception er)
            {
                EmdeonError += er.Message;

                return dta;
            }
            finally
            {
                conn.Close();
            }
        }

        /// <summary>
        /// Sends the claim-status table to dbo.prc_InsertClaimStatus as a table-valued parameter;
        /// Update_RPT05_MRF, Update_RPT53_X12 and Update_RPT11_MRF send the same shape to the same
        /// procedure. Failures are appended to EmdeonError, so the caller still goes on to log
        /// completion.
        /// </summary>
        public void Update_RPT52_X12(DataTable dt)
        {
            try
            {
                using (SqlConnection sqlConn = new SqlConnection(connstr))
                {
                    SqlCommand cmd = sqlConn.CreateCommand();
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;

                    cmd.CommandText = "dbo.prc_InsertClaimStatus";
                    cmd.Parameters.AddWithValue("@Claims", dt);

                    sqlConn.Open();

                    cmd.ExecuteNonQuery();
                }
            }
            catch (Exception er)
            {
                EmdeonError += er.Message;
            }
        }

        /// <summary>
        /// Turns stored RPT-52 X12 responses into one status row per claim, matched back to the
        /// submitted 837 claim through Claim837Request.Get837ClaimInfo. HL segments switch between
        /// three states by the id in element 1. In the first, a TRN starting with EP gives the
        /// tracking number; in the second, NM1 and TRN identify the client; in the third, a TRN
        /// gives the claim trace. After a trace resolves to request and claim ids, a lookahead
        /// records the first decisive STC and then copies a REF*1K value onto that row. All rows
        /// are saved together at the end.
        /// </summary>
        public void Read_RPT52_X12()
        {
            String strLine;
            bool HLloop1, HLloop3;
            decimal Req837ID, Claim837ID;
            HLloop1 = false;
            HLloop3 = false;
            Req837ID = 0;
            Claim837ID = 0;
            bool HLLoop3Transaction = false;
            string Emdeon_Numb = "";
            bool HLLoop2NM1 = false;
            string HLLoop2NM1Num = "";
            string HLLoop2TRNTaxID = "";

            DataTable dt = GetClaimStatusTable();
            int intSegId = 0;
            try
            {

                decimal ClaimClientId = 0;
                DataSet dtResponses = Get_RPT52_X12();
                if (dtResponses.Tables.Count > 0 && dtResponses.Tables[0].Rows.Count > 0)
                {

                    int intCount = dtResponses.Tables[0].Rows.Count;

                    for (int i = 0; i < intCount; i++)
                    {
                        strLine = dtResponses.Tables[0].Rows[i]["vc_response"].ToString();
                        // n_seg_id identifies the stored response. It is written into each row,
                        // which lets rows be tied back to their source and lets the REF*1K update
                        // below find them.
                        intSegId = Convert.ToInt32(dtResponses.Tables[0].Rows[i]["n_seg_id"].ToString());

                        // Reset for each response so ids resolved in one response never reach the
                        // next. The HL state flags and the tracking number are not reset here and
                        // carry over until a segment changes them.
                        Req837ID = 0;
                        Claim837ID = 0;

                        try
                        {
                            string[] arr = strLine.Replace("\r", "").Replace("\n", "").Split(new string[] { "~" }, StringSplitOptions.None);

                            for (int j = 0; j <= arr.Length - 1; j++)
                            {
                                // Example: HL*1 selects the tracking state, HL*3 the client state,
                                // HL*4 or HL*12 the claim state, and HL*2 clears all three. A
                                // non-numeric id reaches Convert.ToInt64 and throws, which ends
                                // this response in the per-response catch while rows already added
                                // stay in dt.
                                if (CHECKNULL(arr[j], '*', 0) == "HL")
                                {
                                    if (CHECKNULL(arr[j], '*', 1) == "1")
                                    {
                                        HLloop1 = true;
                                        HLLoop2NM1 = false;
                                        HLLoop3Transaction = false;
                                    }
                                    else if (CHECKNULL(arr[j], '*', 1) == "3")
                                    {
                                        HLloop1 = false;
                                        HLLoop2NM1 = true;
                                        HLLoop3Transaction = false;
                                    }
                                    else if (Convert.ToInt64(CHECKNULL(arr[j], '*', 1)) >= 4)
                                    {
                                        HLloop1 = false;
                                        HLLoop2NM1 = false;
                                        HLLoop3Transaction = true;
                                    }
                                    else
                                    {
                                        HLloop1 = false;
                                        HLLoop2NM1 = false;
                                        HLLoop3Transaction = false;
                                    }
                                }

                                if (HLloop1 && CHECKNULL(arr[j], '*', 0) == "TRN" && CHECKNULL(arr[j], '*', 2).StartsWith("EP"))
                                {
                                    Emdeon_Numb = CHECKNULL(arr[j], '*', 2);
                                }

                                // In the client state, each NM1 replaces ClaimClientId with the
                                // client matched on its encrypted element 9, the NPI.
                                if (HLLoop2NM1 && CHECKNULL(arr[j], '*', 0) == "NM1")
                                {
                                    HLLoop2NM1Num = CHECKNULL(arr[j], '*', 9);
                                    Client c = new Client();
                                    ClaimClientId = c.GetClientIdNPI(DAL.Cryptography.Encrypt(HLLoop2NM1Num));
                                }

                                // When the NM1 lookup found no client (0), a TRN in the same state
                                // tries its element 2 as a tax id through three lookups, each
                                // tried only while the result is still 0: tax id, provider
                                // setting, then provider insurance setting.
                                if (HLLoop2NM1 && ClaimClientId == 0)
                                {
                                    if (CHECKNULL(arr[j], '*', 0) == "TRN")
                                    {
                                        HLLoop2TRNTaxID = CHECKNULL(arr[j], '*', 2);
                                        Client c = new Client();
                                        ClaimClientId = c.GetClientIdFromTaxid(DAL.Cryptography.Encrypt(HLLoop2TRNTaxID));

                                        if (ClaimClientId == 0)
                                            ClaimClientId = c.GetClientIdFromProviderSetting(DAL.Cryptography.Encrypt(HLLoop2TRNTaxID));

                                        if (ClaimClientId == 0)
                                            ClaimClientId = c.GetClientIdFromProviderInsranceSetting(DAL.Cryptography.Encrypt(HLLoop2TRNTaxID));
                                    }
                                }

                                // The trace number after the first '-' becomes the 837 claim id to
                                // look up, so a trace ABC-98765 gives 98765. The ids are read back
                                // from the ClaimInfo object after Get837ClaimInfo. If the call
                                // throws, both become 0 and the lookahead below does not run for
                                // this claim. The tracking number, client and state flags are then
                                // cleared, so the next claim must establish its own.
                                if (HLLoop3Transaction && CHECKNULL(arr[j], '*', 0) == "TRN")
                                {

                                    String TraceNumber = CHECKNULL(arr[j], '*', 2);
                                    Int64 nC837Number = 0;
                                    nC837Number = Convert.ToInt64(TraceNumber.Split('-').GetValue(1).ToString().Replace(" ", ""));

                                    ClaimInfo ci = new ClaimInfo();
                                    ci.ClientId = ClaimClientId;
                                    ci.Emdeon_Tracking_Num = Emdeon_Numb;
                                    ci.N_837_Claim_Id = nC837Number;
                                    ci.Response_File_Type = "RPT-52";
                                    try
                                    {
                                        Claim837Request.Get837ClaimInfo(ci);
                                        Req837ID = ci.N_837RequestId;
                                        Claim837ID = ci.N_837_Claim_Id;
                                    }
                                    catch
                                    {
                                        Req837ID = 0;
                                        Claim837ID = 0;
                                    }

                                    HLloop1 = false;
                                    Emdeon_Numb = "";
                                    HLLoop2NM1 = false;
                                    HLLoop2NM1Num = "";
                                    ClaimClientId = 0;
                                    HLLoop2TRNTaxID = "";
                                    HLLoop3Transaction = false;
                                }

                                // HLloop3 is set on the HL segment itself, but the ids are still 0
                                // at that point. The lookahead below first runs on the TRN segment
                                // that resolves them, starting at the segment after it.
                                if (CHECKNULL(arr[j], '*', 0) == "HL" && Convert.ToInt64(CHECKNULL(arr[j], '*', 1)) >= 4)
                                {
                                    HLloop3 = true;
                                }

                                if (HLloop3)
                                {
                                    if (Req837ID != 0 && Claim837ID != 0)
                                    {
                                        // This looks ahead from the segment after the current one
                                        // to the first STC with WQ or U, records one row, and
                                        // stops. Only the first decisive STC per claim is kept, and
                                        // the scan ends at the next HL.
                                        int k = j + 1;
                                        for (; k <= arr.Length - 1 && CHECKNULL(arr[k], '*', 0) != "HL"; k++)
                                        {

                                            if (CHECKNULL(arr[k], '*', 0) == "STC" && CHECKNULL(arr[k], '*', 3) == "WQ")
                                            {
                                                DataRow dr = dt.NewRow();
                                                dr["ClaimStatus"] = "CH_ACCEPTED";
                                                dr["VC_Report_Desc"] = "RPT-52";
                                                dr["N_SEG_ID"] = intSegId;
                                                dr["ClaimSubmissionNo"] = Claim837ID;
                                                dr["N837ReqId"] = Req837ID;
                                                // The accepted row stores the current time as text,
                                                // which the DateTime column converts on assignment.
                                                dr["transactionDate"] = DateTime.Now.ToString();
                                                dt.Rows.Add(dr);
                                                break;
                                            }
                                            else if (CHECKNULL(arr[k], '*', 0) == "STC" && CHECKNULL(arr[k], '*', 3) == "U")
                                            {
                                                DataRow dr = dt.NewRow();
                                                dr["ClaimStatus"] = "REJECTED";
                                                dr["VC_Report_Desc"] = "RPT-52";
                                                dr["N_SEG_ID"] = intSegId;
                                                dr["ClaimSubmissionNo"] = Claim837ID;
                                                dr["N837ReqId"] = Req837ID;

                                                // ParseExact with yyyyMMdd throws on any other
                                                // shape, which ends this response in the
                                                // per-response catch without adding the row.
                                                dr["transactionDate"] = DateTime.ParseExact(CHECKNULL(arr[k], '*', 2), "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture);
                                                dt.Rows.Add(dr);
                                                break;
                                            }
                                        }

                                        // The REF*1K search starts one past the STC that matched
                                        // and stops at the next HL. If no STC matched before the
                                        // next HL or the end, no REF is searched.
                                        if (k <= arr.Length - 1 && CHECKNULL(arr[k], '*', 0) != "HL")
                                            k++;
                                        for (; k <= arr.Length - 1 && CHECKNULL(arr[k], '*', 0) != "HL"; k++)
                                        {
                                            if (CHECKNULL(arr[k], '*', 0) == "REF" && CHECKNULL(arr[k], '*', 1) == "1K")
                                            {
                                                String ClmSub_Payer_Trace_No = CHECKNULL(arr[k], '*', 2);
                                                // All rows for this response, claim and request
                                                // receive the payer trace number, including an
                                                // earlier row if the same claim appears twice in the
                                                // response.
                                                DataRow[] drU = dt.Select(String.Format("[N_SEG_ID]='{0}' and [ClaimSubmissionNo]='{1}' and [N837ReqId]='{2}' ", intSegId, Claim837ID, Req837ID));
                                                var rData = drU.ToList();
                                                rData.ForEach(r => { r["ClmSub_Payer_Trace_No"] = ClmSub_Payer_Trace_No; });
                                                break;
                                            }
                                        }

                                        // Clearing HLloop3 and the ids stops the lookahead from
                                        // running again until another claim TRN resolves fresh
                                        // ids.
                                        HLloop3 = false;
                                        Req837ID = 0;
                                        Claim837ID = 0;
                                        // The outer loop resumes at the segment where the
                                        // lookahead stopped, so an HL that ended it is examined
                                        // again.
                                        j = k - 1;
                                    }
                                }
                            }
                        }
                        catch (Exception ex)
                        {
                            String ERR = "ERROR_Read_RPT52_EMDEONFiles : SegID#" + intSegId.ToString() + " - " + ex.Message;
                            Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                        }
                    }
                    // Saved only when responses were found. Rows from a response whose parse threw
                    // partway are still included.
                    Update_RPT52_X12(dt);
                    Logger.LogToDB(connstr, MessageType.Info, "Done Read_RPT52_EMDEONFiles... ", SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                }
            }
            catch (Exception ex)
            {
                EmdeonError += ex.Message;

                String ERR = "ERROR_Read_RPT52_EMDEONFiles : " + ex.Message;
                Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
            }
        }

        /// <summary>
        /// Same fetch pattern as Get_RPT52_X12, from prc_Get_RPT05_MRF, with errors after Open
        /// appended to EmdeonError.
        /// </summary>
        public DataSet Get_RPT05_MRF()
        {
            SqlConnection conn = new SqlConnection(connstr);
            conn.Open();
            SqlCommand c = null;

            DataSet dta = new DataSet();
            try
            {
                c = conn.CreateCommand();
                c.CommandType = CommandType.StoredProcedure;
                c.CommandText = "prc_Get_RPT05_MRF";

                SqlDataAdapter da = new SqlDataAdapter();
                da.SelectCommand = c;
                da.Fill(dta);
                return dta;
            }
            catch (Exception er)
            {
                EmdeonError += er.Message;
                return dta;
            }
            finally
            {
                conn.Close();
            }
        }

        /// <summary>
        /// Same as Update_RPT52_X12. Here the try sits inside the using, with the same effect:
        /// failures are recorded in EmdeonError instead of thrown.
        /// </summary>
        public void Update_RPT05_MRF(DataTable dt)
        {
            using (SqlConnection sqlConn = new SqlConnection(connstr))
            {
                try
                {
                    SqlCommand cmd = sqlConn.CreateCommand();
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;

                    cmd.CommandText = "dbo.prc_InsertClaimStatus";
                    cmd.Parameters.AddWithValue("@Claims", dt);


                    sqlConn.Open();

                    cmd.ExecuteNonQuery();
                }
                catch (Exception er)
                {
                    EmdeonError += er.Message;
                }
            }
        }

        /// <summary>
        /// Reads pipe-delimited RPT-05 responses into rejection rows for prc_InsertClaimStatus.
        /// Inside a section opened by MH with element 8 equal to 05 and closed by MT, each CI
        /// resolves the client and the submitted 837 ids. Each CE then adds a Rejected row using
        /// the ids of the most recent CI, with its element 10 as the message, element 5 as the
        /// payer trace number and element 2, read as yyyyMMdd, as the transaction date. The table
        /// is saved even when nothing was fetched.
        /// </summary>
        public void Read_RPT05_MRF()
        {
            string strLine;
            bool IsRPT05ResponseFile = false;
            DataRow dr = null;

            DataTable dt = GetClaimStatusTable();

            String strRejMessage = "";
            int intSegId = 0;

            try
            {
                // Declared outside the response loop and reset at the start of each response, so a
                // CE that comes before any CI in a response is stored with ids 0.
                decimal Req837ID, Claim837ID;
                decimal ClientId = 0;

                DataSet dtResponses = Get_RPT05_MRF();
                if (dtResponses.Tables.Count > 0 && dtResponses.Tables[0].Rows.Count > 0)
                {

                    int intCount = dtResponses.Tables[0].Rows.Count;

                    for (int i = 0; i < intCount; i++)
                    {

                        strLine = dtResponses.Tables[0].Rows[i]["vc_response"].ToString();
                        intSegId = Convert.ToInt32(dtResponses.Tables[0].Rows[i]["n_seg_id"].ToString());
                        Req837ID = 0;
                        Claim837ID = 0;

                        try
                        {
                            String[] arr = strLine.Replace("\r", "").Replace("\n", "").Split(new string[] { "~" }, StringSplitOptions.None);

                            for (int j = 0; j <= arr.Length - 1; j++)
                            {

                                if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "MH")
                                {
                                    if (arr[j].Split('|').GetValue(8).ToString().Replace(" ", "") == "05")
                                    {
                                        IsRPT05ResponseFile = true;
                                    }
                                }

                                if (IsRPT05ResponseFile == true)
                                {
                                    if (CHECKNULL(arr[j], '|', 0) == "CI")
                                    {
                                        // Element 4 goes to Get837ClaimInfo as the tracking
                                        // number, and the number after the first '-' in element 7
                                        // as the 837 claim id.
                                        string patientAccnt = CHECKNULL(arr[j], '|', 4);

                                        String TraceNumber = CHECKNULL(arr[j], '|', 7);
                                        Int64 nC837Number = Convert.ToInt64(TraceNumber.Split('-').GetValue(1).ToString().Replace(" ", ""));

                                        // Client lookup with fallbacks, each step tried only while
                                        // ClientId is still 0: element 20 through tax id, provider
                                        // setting and provider insurance setting; then element 22
                                        // through the same three; then element 51 as an NPI. Every
                                        // value is encrypted before lookup. Example: if element 20
                                        // matches nothing and element 22 matches a provider
                                        // setting, that client is used and element 51 is never
                                        // read.
                                        String REC = CHECKNULL(arr[j], '|', 20);
                                        Client c = new Client();
                                        ClientId = c.GetClientIdFromTaxid(DAL.Cryptography.Encrypt(REC));

                                        if (ClientId == 0)
                                            ClientId = c.GetClientIdFromProviderSetting(DAL.Cryptography.Encrypt(REC));

                                        if (ClientId == 0)
                                            ClientId = c.GetClientIdFromProviderInsranceSetting(DAL.Cryptography.Encrypt(REC));

                                        if (ClientId == 0)
                                        {
                                            REC = CHECKNULL(arr[j], '|', 22);
                                            c = new Client();
                                            ClientId = c.GetClientIdFromTaxid(DAL.Cryptography.Encrypt(REC));

                                            if (ClientId == 0)
                                                ClientId = c.GetClientIdFromProviderSetting(DAL.Cryptography.Encrypt(REC));

                                            if (ClientId == 0)
                                                ClientId = c.GetClientIdFromProviderInsranceSetting(DAL.Cryptography.Encrypt(REC));
                                        }

                                        if (ClientId == 0)
                                        {
                                            REC = CHECKNULL(arr[j], '|', 51);
                                            c = new Client();
                                            ClientId = c.GetClientIdNPI(DAL.Cryptography.Encrypt(REC));
                                        }

                                        ClaimInfo ci = new ClaimInfo();
                                        ci.ClientId = ClientId;
                                        ci.Emdeon_Tracking_Num = patientAccnt;
                                        // ST_Ctrl_Num 0 and an empty Response_File_Type are passed
                                        // here, whereas the RPT-52 reader passes RPT-52 as the
                                        // file type.
                                        ci.ST_Ctrl_Num = 0;
                                        ci.N_837_Claim_Id = nC837Number;
                                        ci.Response_File_Type = "";
                                        try
                                        {
                                            Claim837Request.Get837ClaimInfo(ci);
                                            Req837ID = ci.N_837RequestId;
                                            Claim837ID = ci.N_837_Claim_Id;
                                        }
                                        catch
                                        {
                                            Req837ID = 0;
                                            Claim837ID = 0;
                                        }

                                    }
                                    if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "CE")
                                    {
                                        strRejMessage = arr[j].Split('|').GetValue(10).ToString();
                                        String strPayerTraceNo = CHECKNULL(arr[j], '|', 5);

                                        dr = dt.NewRow();
                                        dr["VC_Report_Desc"] = "RPT-05";
                                        dr["RejectionMessage"] = strRejMessage;
                                        dr["n_seg_id"] = intSegId;
                                        dr["claimstatus"] = "Rejected";
                                        dr["ClaimSubmissionNo"] = Claim837ID;
                                        dr["N837ReqId"] = Req837ID;
                                        dr["ClmSub_Payer_Trace_No"] = strPayerTraceNo;
                                        // A date element that is not exactly yyyyMMdd throws
                                        // before the row is added, ending this response in its
                                        // catch.
                                        dr["transactionDate"] = DateTime.ParseExact(CHECKNULL(arr[j], '|', 2), "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture);
                                        dt.Rows.Add(dr);
                                    }
                                }
                                if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "MT")
                                {
                                    IsRPT05ResponseFile = false;
                                }
                            }
                        }
                        catch (Exception ex)
                        {
                            String ERR = "ERROR_Read_RPT05_EMDEONFiles : NSegID#" + intSegId.ToString() + " - " + ex.Message;
                            EmdeonError += ERR;
                            Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                        }
                    }
                }
                // Outside the if, so the table is sent even when no responses were fetched.
                Update_RPT05_MRF(dt);
                Logger.LogToDB(connstr, MessageType.Info, "Done Read_RPT05_EMDEONFiles... ", SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
            }
            catch (Exception ex)
            {

                String ERR = "ERROR_Read_RPT05_EMDEONFiles : " + ex.Message;
                Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                EmdeonError += ERR;
            }
        }

        /// <summary>
        /// Same fetch pattern from prc_Get_RPT53_X12. Read_RPT53_X12 also reads the N_837Cl_Idf and
        /// N_837Det_Idf columns of each row.
        /// </summary>
        public DataSet Get_RPT53_X12()
        {
            SqlConnection conn = new SqlConnection(connstr);
            conn.Open();
            SqlCommand c = null;

            DataSet dta = new DataSet();
            try
            {
                c = conn.CreateCommand();
                c.CommandType = CommandType.StoredProcedure;
                c.CommandText = "prc_Get_RPT53_X12";

                SqlDataAdapter da = new SqlDataAdapter();
                da.SelectCommand = c;
                da.Fill(dta);
                return dta;
            }
            catch (Exception er)
            {
                EmdeonError += er.Message;
                return dta;
            }
            finally
            {
                conn.Close();
            }
        }

        /// <summary>
        /// Same as Update_RPT52_X12, with failures recorded in EmdeonError.
        /// </summary>
        public void Update_RPT53_X12(DataTable dt)
        {
            using (SqlConnection sqlConn = new SqlConnection(connstr))
            {
                try
                {
                    SqlCommand cmd = sqlConn.CreateCommand();
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;

                    cmd.CommandText = "dbo.prc_InsertClaimStatus";
                    cmd.Parameters.AddWithValue("@Claims", dt);


                    sqlConn.Open();

                    cmd.ExecuteNonQuery();
                }
                catch (Exception er)
                {
                    EmdeonError += er.Message;
                }
            }
        }

        /// <summary>
        /// Reads stored RPT-53 X12 responses into status rows. The request and claim ids come
        /// straight from the response row rather than from a lookup, and a response with either id
        /// 0 adds nothing. At each HL with an id of 4 or more, the method scans forward to the end
        /// of the response, not just to the next HL, for the first STC with WQ (ACCEPTED, dated
        /// now) or U (REJECTED, dated from element 2 as yyyyMMdd). It then continues the scan for a
        /// REF*1K whose value becomes the payer trace number on that row.
        /// </summary>
        public void Read_RPT53_X12()
        {
            String strLine;
            bool IsRPT53ResponseFile = false;
            decimal Req837ID, Claim837ID;

            DataTable dt = GetClaimStatusTable();
            int intSegId = 0;
            Req837ID = 0;
            Claim837ID = 0;
            String ClmSub_Payer_Trace_No = "";

            try
            {
                DataSet dtResponses = Get_RPT53_X12();
                if (dtResponses.Tables.Count > 0 && dtResponses.Tables[0].Rows.Count > 0)
                {

                    int intCount = dtResponses.Tables[0].Rows.Count;

                    for (int i = 0; i < intCount; i++)
                    {
                        strLine = dtResponses.Tables[0].Rows[i]["vc_response"].ToString();
                        intSegId = Convert.ToInt32(dtResponses.Tables[0].Rows[i]["n_seg_id"].ToString());

                        // These conversions sit outside the per-response try, so a value that is
                        // not a number ends the whole run in the outer catch and nothing is saved.
                        Req837ID = Convert.ToDecimal(dtResponses.Tables[0].Rows[i]["N_837Cl_Idf"].ToString());
                        Claim837ID = Convert.ToDecimal(dtResponses.Tables[0].Rows[i]["N_837Det_Idf"].ToString());

                        try
                        {

                            String[] arr = strLine.Replace("\r", "").Replace("\n", "").Split(new string[] { "~" }, StringSplitOptions.None);

                            for (int j = 0; j <= arr.Length - 1; j++)
                            {
                                if (CHECKNULL(arr[j], '*', 0) == "HL")
                                {
                                    if (Convert.ToInt64(CHECKNULL(arr[j], '*', 1)) >= 4)
                                    {
                                        IsRPT53ResponseFile = true;
                                    }
                                }

                                if (IsRPT53ResponseFile == true)
                                {
                                    if (Req837ID != 0 && Claim837ID != 0)
                                    {
                                        int k = j + 1;
                                        // Example with ten segments and an HL at index 2: the scan
                                        // starts at 3. If an STC with WQ is at 5, the row is added
                                        // and k is 5, k++ makes 6, and the REF search runs from 6.
                                        // If REF*1K is at 7, j becomes 7 and the outer loop
                                        // resumes at 8. If no STC matches, k ends at 10, k++ makes
                                        // 11, no REF is searched, and j = 11 ends the loop.
                                        for (; k <= arr.Length - 1; k++)
                                        {

                                            if (CHECKNULL(arr[k], '*', 0) == "STC" && CHECKNULL(arr[k], '*', 3) == "WQ")
                                            {
                                                DataRow dr = dt.NewRow();
                                                dr["ClaimStatus"] = "ACCEPTED";
                                                dr["VC_Report_Desc"] = "RPT-53";
                                                dr["N_SEG_ID"] = intSegId;
                                                dr["ClaimSubmissionNo"] = Claim837ID;
                                                dr["N837ReqId"] = Req837ID;
                                                dr["transactionDate"] = DateTime.Now.ToString();
                                                dt.Rows.Add(dr);
                                                break;
                                            }
                                            else if (CHECKNULL(arr[k], '*', 0) == "STC" && CHECKNULL(arr[k], '*', 3) == "U")
                                            {
                                                DataRow dr = dt.NewRow();
                                                dr["ClaimStatus"] = "REJECTED";
                                                dr["VC_Report_Desc"] = "RPT-53";
                                                dr["N_SEG_ID"] = intSegId;
                                                dr["ClaimSubmissionNo"] = Claim837ID;
                                                dr["N837ReqId"] = Req837ID;

                                                dr["transactionDate"] = DateTime.ParseExact(CHECKNULL(arr[k], '*', 2), "yyyyMMdd", System.Globalization.CultureInfo.CurrentCulture);
                                                dt.Rows.Add(dr);
                                                break;
                                            }
                                        }

                                        k++;
                                        for (; k <= arr.Length - 1; k++)
                                        {
                                            if (CHECKNULL(arr[k], '*', 0) == "REF" && CHECKNULL(arr[k], '*', 1) == "1K")
                                            {
                                                ClmSub_Payer_Trace_No = CHECKNULL(arr[k], '*', 2);
                                                DataRow[] drU = dt.Select(String.Format("[N_SEG_ID]='{0}' and [ClaimSubmissionNo]='{1}' and [N837ReqId]='{2}' ", intSegId, Claim837ID, Req837ID));
                                                var rData = drU.ToList();
                                                rData.ForEach(r => { r["ClmSub_Payer_Trace_No"] = ClmSub_Payer_Trace_No; });
                                                break;
                                            }
                                        }

                                        // The flag is cleared, but the ids stay set for the whole
                                        // response, so a later HL of 4 or more in the same
                                        // response adds another row with the same ids.
                                        IsRPT53ResponseFile = false;
                                        j = k;
                                    }
                                }
                            }

                        }
                        catch (Exception ex)
                        {

                            String ERR = "ERROR_Read_RPT53_EMDEONFiles : NSegID#" + intSegId.ToString() + " - " + ex.Message;
                            EmdeonError += ERR;
                            Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                        }
                    }

                    Update_RPT53_X12(dt);
                    Logger.LogToDB(connstr, MessageType.Info, "Done Read_RPT53_EMDEONFiles... ", SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                }
            }
            catch (Exception ex)
            {

                String ERR = "ERROR_Read_RPT53_EMDEONFiles : " + ex.Message;
                EmdeonError += ERR;
                Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
            }
        }

        /// <summary>
        /// Same fetch pattern from prc_Get_RPT11_MRF, with errors after Open appended to
        /// EmdeonError.
        /// </summary>
        public DataSet Get_RPT11_MRF()
        {
            SqlConnection conn = new SqlConnection(connstr);
            conn.Open();
            SqlCommand c = null;

            DataSet dta = new DataSet();
            try
            {
                c = conn.CreateCommand();
                c.CommandType = CommandType.StoredProcedure;
                c.CommandText = "prc_Get_RPT11_MRF";

                SqlDataAdapter da = new SqlDataAdapter();
                da.SelectCommand = c;
                da.Fill(dta);
                return dta;
            }
            catch (Exception er)
            {
                EmdeonError += er.Message;
                return dta;
            }
            finally
            {
                conn.Close();
            }
        }

        /// <summary>
        /// Same as Update_RPT52_X12, with failures recorded in EmdeonError.
        /// </summary>
        public void Update_RPT11_MRF(DataTable dt)
        {
            using (SqlConnection sqlConn = new SqlConnection(connstr))
            {
                try
                {
                    SqlCommand cmd = sqlConn.CreateCommand();
                    cmd.CommandType = System.Data.CommandType.StoredProcedure;

                    cmd.CommandText = "dbo.prc_InsertClaimStatus";
                    cmd.Parameters.AddWithValue("@Claims", dt);


                    sqlConn.Open();

                    cmd.ExecuteNonQuery();
                }
                catch (Exception er)
                {
                    EmdeonError += er.Message;
                }
            }
        }

        /// <summary>
        /// Reads pipe-delimited RPT-11 responses into REJECTED rows for prc_InsertClaimStatus.
        /// Inside a section opened by MH with element 8 equal to 11 and closed by MT, an SI record
        /// sets the client from its element 8 through the tax id, provider setting and provider
        /// insurance setting lookups. Each CI then resolves the 837 ids and adds a row only when
        /// the very next record is PS, whose element 14 is the message. A client found from SI or
        /// an earlier CI is reused for later CI records until MT resets it to 0.
        /// </summary>
        public void Read_RPT11_MRF()
        {
            string strLine;
            bool IsRPT11ResponseFile = false;
            DataRow dr = null;

            DataTable dt = GetClaimStatusTable();
            String strRejMessage = "";

            int intSegId = 0;
            decimal Req837ID, Claim837ID;
            decimal ClientId = 0;

            String strClaimNumber = "";
            String strEmdeonTrackingNumber = "";
            Int64 nC837Number = 0;
            try
            {
                DataSet dtResponses = Get_RPT11_MRF();
                if (dtResponses.Tables.Count > 0 && dtResponses.Tables[0].Rows.Count > 0)
                {

                    int intCount = dtResponses.Tables[0].Rows.Count;

                    for (int i = 0; i < intCount; i++)
                    {
                        strLine = dtResponses.Tables[0].Rows[i]["vc_response"].ToString();
                        intSegId = Convert.ToInt32(dtResponses.Tables[0].Rows[i]["n_seg_id"].ToString());

                        try
                        {
                            string[] arr = strLine.Replace("\r", "").Replace("\n", "").Split(new string[] { "~" }, StringSplitOptions.None);

                            for (int j = 0; j <= arr.Length - 1; j++)
                            {
                                if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "MH")
                                {
                                    if (arr[j].Split('|').GetValue(8).ToString().Replace(" ", "") == "11")
                                    {
                                        IsRPT11ResponseFile = true;
                                    }
                                }

                                if (IsRPT11ResponseFile == true)
                                {

                                    if (CHECKNULL(arr[j], '|', 0) == "SI")
                                    {
                                        String REC = CHECKNULL(arr[j], '|', 8);
                                        Client c = new Client();
                                        ClientId = c.GetClientIdFromTaxid(DAL.Cryptography.Encrypt(REC));

                                        if (ClientId == 0)
                                            ClientId = c.GetClientIdFromProviderSetting(DAL.Cryptography.Encrypt(REC));

                                        if (ClientId == 0)
                                            ClientId = c.GetClientIdFromProviderInsranceSetting(DAL.Cryptography.Encrypt(REC));
                                    }

                                    if (CHECKNULL(arr[j], '|', 0) == "CI")
                                    {
                                        string patientAccnt = CHECKNULL(arr[j], '|', 4);
                                        String TraceNumber = CHECKNULL(arr[j], '|', 7);
                                        nC837Number = Convert.ToInt64(TraceNumber.Split('-').GetValue(1).ToString().Replace(" ", ""));

                                        // These fallbacks run only when SI and earlier records
                                        // left ClientId at 0. They try element 20, then 22, then
                                        // 51 as an NPI, in the same order as Read_RPT05_MRF.
                                        if (ClientId == 0)
                                        {
                                            String REC = CHECKNULL(arr[j], '|', 20);
                                            Client c = new Client();
                                            ClientId = c.GetClientIdFromTaxid(DAL.Cryptography.Encrypt(REC));

                                            if (ClientId == 0)
                                                ClientId = c.GetClientIdFromProviderSetting(DAL.Cryptography.Encrypt(REC));

                                            if (ClientId == 0)
                                                ClientId = c.GetClientIdFromProviderInsranceSetting(DAL.Cryptography.Encrypt(REC));
                                        }

                                        if (ClientId == 0)
                                        {
                                            String REC = CHECKNULL(arr[j], '|', 22);
                                            Client c = new Client();
                                            ClientId = c.GetClientIdFromTaxid(DAL.Cryptography.Encrypt(REC));

                                            if (ClientId == 0)
                                                ClientId = c.GetClientIdFromProviderSetting(DAL.Cryptography.Encrypt(REC));

                                            if (ClientId == 0)
                                                ClientId = c.GetClientIdFromProviderInsranceSetting(DAL.Cryptography.Encrypt(REC));
                                        }

                                        if (ClientId == 0)
                                        {
                                            String REC = CHECKNULL(arr[j], '|', 51);
                                            Client c = new Client();
                                            ClientId = c.GetClientIdNPI(DAL.Cryptography.Encrypt(REC));
                                        }

                                        ClaimInfo ci = new ClaimInfo();
                                        ci.ClientId = ClientId;
                                        ci.Emdeon_Tracking_Num = patientAccnt;
                                        ci.N_837_Claim_Id = nC837Number;
                                        ci.Response_File_Type = "";
                                        try
                                        {
                                            Claim837Request.Get837ClaimInfo(ci);
                                            Req837ID = ci.N_837RequestId;
                                            Claim837ID = ci.N_837_Claim_Id;
                                        }
                                        catch
                                        {
                                            Req837ID = 0;
                                            Claim837ID = 0;

                                        }

                                        // The PS must be the record directly after the CI. A CI as
                                        // the last record makes arr[j + 1] throw, which ends this
                                        // response in its catch. If Get837ClaimInfo failed, the
                                        // row is still added with ids 0.
                                        if (CHECKNULL(arr[j + 1], '|', 0).Trim() == "PS")
                                        {
                                            strRejMessage = arr[j + 1].Split('|').GetValue(14).ToString();
                                            dr = dt.NewRow();
                                            dr["VC_Report_Desc"] = "RPT-11";
                                            dr["RejectionMessage"] = strRejMessage;
                                            dr["n_seg_id"] = intSegId;
                                            dr["claimstatus"] = "REJECTED";
                                            dr["ClaimSubmissionNo"] = Claim837ID;
                                            dr["N837ReqId"] = Req837ID;
                                            dt.Rows.Add(dr);

                                            Req837ID = 0;
                                            Claim837ID = 0;
                                            strEmdeonTrackingNumber = "";
                                            strClaimNumber = "";
                                            nC837Number = 0;
                                        }
                                    }
                                }
                                if (arr[j].Split('|').GetValue(0).ToString().Replace(" ", "") == "MT")
                                {
                                    IsRPT11ResponseFile = false;
                                    // ClientId is reset only here, so one client is shared by
                                    // every CI in the section. MT also closes the section, so the
                                    // next response needs its own MH.
                                    ClientId = 0;
                                }
                            }
                        }
                        catch (Exception ex)
                        {
                            String ERR = "ERROR_Read_RPT11_EMDEONFiles : NSegID#" + intSegId.ToString() + " - " + ex.Message;
                            EmdeonError += ERR;
                            Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
                        }
                    }
                }

                // Saved once after all responses, even when none were fetched. No completion entry
                // is logged here.
                Update_RPT11_MRF(dt);
            }
            catch (Exception ex)
            {
                String ERR = "ERROR_Read_RPT11_EMDEONFiles : " + ex.Message;
                EmdeonError += ERR;
                Logger.LogToDB(connstr, MessageType.Error, ERR, SourceType.ERAReader, "svcuser", System.DateTime.Now, true);
            }

        }
    }
}
