/*
 * Loads the insurance, provider, client, facility and procedure-line data behind a claim from SQL
 * Server stored procedures into ERAReader.BO objects. Each public lookup opens its own
 * SqlConnection from DBDataContext.ConnectionString, runs one procedure, and maps either the first
 * row or, for procedure codes, every row, turning DBNull into null, an empty string or zero. Name,
 * tax id and NPI columns pass through Cryptography.Decrypt in most lookups. GetProvider chains the
 * static taxonomy splitters into GetSpecialityCode, a second query made while its own reader is
 * open. Failures are either rethrown or handed to HandleException, depending on the method.
 */
using System;
using System.Collections.Generic;
using ERAReader.BO;
using System.Data.SqlClient;
using System.Data;
using ERAReader.DAL.Interfaces;
using ERAReader.DAL.DataAccess;
using System.Data.Linq;
using JalteTix;

namespace ERAReader.DAL
{
    public partial class Claim : IClaim837, IDisposable
    {
        /// <summary>
        /// Created once per instance and released by Dispose; the lookups in this file open their
        /// own SqlConnection per call instead of going through this context.
        /// </summary>
        private readonly DBDataContext _dataContext;

        /// <summary>
        /// Builds the context from the same connection string the ADO.NET lookups use, so both
        /// point at one database.
        /// </summary>
        public Claim()
        {
            _dataContext = new DBDataContext(DBDataContext.ConnectionString);
        }

        #region IDisposable Members

        /// <summary>
        /// Disposes the data context only; lookup connections are already closed in each method's
        /// finally block, so nothing else stays open between calls.
        /// </summary>
        public void Dispose()
        {
            _dataContext.Dispose();
        }

        #endregion
        #region other insurnace
        /// <summary>
        /// Runs clm_GetInsuranceInfo for an insurance type and patient and maps only the first row,
        /// returning null when no row comes back. Any exception is rethrown after the finally block
        /// closes the connection, so the caller sees the original SqlException or conversion error.
        /// </summary>
        public PatientInsuranceInfo GetPatientInsuranceInfo(string insuranceType, decimal patientID)
        {
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            PatientInsuranceInfo patInsInfo = null;

            try
            {
                SqlCommand objCommand = objDbConnection.CreateCommand();

                objCommand.CommandType = CommandType.StoredProcedure;
                // Parameters are added by name with explicit SQL types; VarChar is given no size,
                // so SqlClient infers it from the string value.
                SqlParameter insTypeSqlParameter = objCommand.Parameters.Add("@InsuranceType", SqlDbType.VarChar);
                insTypeSqlParameter.Direction = ParameterDirection.Input;
                insTypeSqlParameter.Value = insuranceType;

                SqlParameter patientIdSqlParameter = objCommand.Parameters.Add("@PatientId", SqlDbType.Decimal);
                patientIdSqlParameter.Direction = ParameterDirection.Input;
                patientIdSqlParameter.Value = patientID;

                objCommand.CommandText = "clm_GetInsuranceInfo";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                // Only the first row is read; any further rows the procedure returns are ignored.
                if (objReader.Read())
                {

                    patInsInfo = new PatientInsuranceInfo();
                    // Null handling differs by column: company name and the 837 id become null,
                    // numeric ids become 0, and the remaining text fields become empty strings, so
                    // callers must test for null or "" depending on the field.
                    patInsInfo.InsuranceComapnyName = objReader["VC_Insurance_Company_Name"] != DBNull.Value ? objReader["VC_Insurance_Company_Name"].ToString() : null;
                    // N_Insurance_ID goes to ID as Int64 while N_Insurance_IDF goes to InsuranceID
                    // as decimal; a value outside the Int64 range makes Convert.ToInt64 throw
                    // OverflowException, which is rethrown here.
                    patInsInfo.ID = objReader["N_Insurance_ID"] != DBNull.Value ? Convert.ToInt64(objReader["N_Insurance_ID"]) : 0;
                    patInsInfo.EmdeonITSId = objReader["Emdeon837ID"] != DBNull.Value ? objReader["Emdeon837ID"].ToString() : null;
                    patInsInfo.InsuranceID = objReader["N_Insurance_IDF"] != DBNull.Value ? Convert.ToDecimal(objReader["N_Insurance_IDF"]) : 0;
                    patInsInfo.SubscriberID = objReader["N_Patient_IDF"] != DBNull.Value ? Convert.ToDecimal(objReader["N_Patient_IDF"]) : 0;
                    patInsInfo.PolicyNumber = objReader["VC_Policy_Num"] != DBNull.Value ? objReader["VC_Policy_Num"].ToString() : "";
                    patInsInfo.RelationShip = objReader["VC_DependantRelationship"] != DBNull.Value ? objReader["VC_DependantRelationship"].ToString() : "";
                    patInsInfo.InsuranceType = objReader["VC_Insurance_Type"] != DBNull.Value ? objReader["VC_Insurance_Type"].ToString() : "";


                }
            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                // Close runs on both the success and failure paths and also ends the reader left
                // open by ExecuteReader, since the reader is not closed on its own.
                if (objDbConnection != null) objDbConnection.Close();
            }
            return patInsInfo;

        }

        /// <summary>
        /// Narrower lookup that adds insurance id and policy number to the filter and calls
        /// prc_ClmGetInsuranceInfo. It maps the same columns plus VC_ClaimFillingIndicator, so that
        /// column must be present in this procedure's result set.
        /// </summary>
        public PatientInsuranceInfo GetPatientInsuranceInfo(string insuranceType, decimal patientID, decimal insuranceId, string policyNum)
        {
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            PatientInsuranceInfo patInsInfo = null;

            try
            {
                SqlCommand objCommand = objDbConnection.CreateCommand();

                objCommand.CommandType = CommandType.StoredProcedure;
                SqlParameter insTypeSqlParameter = objCommand.Parameters.Add("@InsuranceType", SqlDbType.VarChar);
                insTypeSqlParameter.Direction = ParameterDirection.Input;
                insTypeSqlParameter.Value = insuranceType;

                SqlParameter patientIdSqlParameter = objCommand.Parameters.Add("@PatientId", SqlDbType.Decimal);
                patientIdSqlParameter.Direction = ParameterDirection.Input;
                patientIdSqlParameter.Value = patientID;

                SqlParameter insIdSqlParameter = objCommand.Parameters.Add("@InsId", SqlDbType.Decimal);
                insIdSqlParameter.Direction = ParameterDirection.Input;
                insIdSqlParameter.Value = insuranceId;

                SqlParameter policyNumSqlParameter = objCommand.Parameters.Add("@PolicyNum", SqlDbType.VarChar);
                policyNumSqlParameter.Direction = ParameterDirection.Input;
                policyNumSqlParameter.Value = policyNum;

                objCommand.CommandText = "prc_ClmGetInsuranceInfo";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                if (objReader.Read())
                {

                    patInsInfo = new PatientInsuranceInfo();
                    patInsInfo.InsuranceComapnyName = objReader["VC_Insurance_Company_Name"] != DBNull.Value ? objReader["VC_Insurance_Company_Name"].ToString() : null;
                    patInsInfo.ID = objReader["N_Insurance_ID"] != DBNull.Value ? Convert.ToInt64(objReader["N_Insurance_ID"]) : 0;
                    patInsInfo.EmdeonITSId = objReader["Emdeon837ID"] != DBNull.Value ? objReader["Emdeon837ID"].ToString() : null;
                    patInsInfo.InsuranceID = objReader["N_Insurance_IDF"] != DBNull.Value ? Convert.ToDecimal(objReader["N_Insurance_IDF"]) : 0;
                    patInsInfo.SubscriberID = objReader["N_Patient_IDF"] != DBNull.Value ? Convert.ToDecimal(objReader["N_Patient_IDF"]) : 0;
                    patInsInfo.PolicyNumber = objReader["VC_Policy_Num"] != DBNull.Value ? objReader["VC_Policy_Num"].ToString() : "";
                    patInsInfo.RelationShip = objReader["VC_DependantRelationship"] != DBNull.Value ? objReader["VC_DependantRelationship"].ToString() : "";
                    patInsInfo.InsuranceType = objReader["VC_Insurance_Type"] != DBNull.Value ? objReader["VC_Insurance_Type"].ToString() : "";
                    // A null filling indicator yields "", not null.
                    patInsInfo.ClaimFillingIndicator = objReader["VC_ClaimFillingIndicator"] != DBNull.Value ? objReader["VC_ClaimFillingIndicator"].ToString() : "";


                }
            }
            catch (Exception ex)
            {
                // Unlike the first overload, errors go to HandleException; if that call returns
                // instead of throwing, patInsInfo is returned as it stands: null when the failure
                // came before the first Read, possibly half filled when a column conversion
                // failed.
                HandleException("GetPatientInsuranceInfo", ex, "Error", "Claim", "", true);

            }
            finally
            {
                if (objDbConnection != null) objDbConnection.Close();
            }
            return patInsInfo;

        }
        #endregion

        /*********************************** Get Insurance Info Ends *****************************/

        /*********************************** Get Provider Info Starts *****************************/
        /// <summary>
        /// Gets the provider info for Billing provider
        /// </summary>
        /// <param name="providerId">provider user id</param>
        /// <returns></returns>
        public BO.Provider GetProvider(decimal providerId, string medisoftCode)
        {
            // Loads the billing provider either by numeric id or, when medisoftCode is non-empty,
            // by that code alone; only one of the two parameters is sent to clm_GetProvider, so
            // providerId is ignored whenever a code is supplied.
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            BO.Provider objProvider = null;
            try
            {
                SqlCommand objCommand = objDbConnection.CreateCommand();
                objCommand.CommandType = CommandType.StoredProcedure;
                if (string.IsNullOrEmpty(medisoftCode))
                {
                    SqlParameter providerIdSqlParameter = objCommand.Parameters.Add("@ProviderId", SqlDbType.Decimal);
                    providerIdSqlParameter.Direction = ParameterDirection.Input;
                    providerIdSqlParameter.Value = providerId;
                }
                else
                {
                    SqlParameter medisoftCodeSqlParameter = objCommand.Parameters.Add("@MedisoftCode", SqlDbType.VarChar);
                    medisoftCodeSqlParameter.Direction = ParameterDirection.Input;
                    medisoftCodeSqlParameter.Value = medisoftCode;
                }
                objCommand.CommandText = "clm_GetProvider";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                if (objReader.Read())
                {
                    objProvider = new BO.Provider();
                    // First name, last name, tax id and NPI pass through Cryptography.Decrypt
                    // before being stored, while middle name and address fields are copied as
                    // read. A null encrypted column becomes null, not "".
                    objProvider.FirstName = objReader["VC_First_Name"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_First_Name"].ToString()) : null;
                    objProvider.LastName = objReader["VC_Last_Name"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_Last_Name"].ToString()) : null;
                    objProvider.MiddleInitial = objReader["VC_Middle_Name"] != DBNull.Value ? objReader["VC_Middle_Name"].ToString() : "";
                    objProvider.FederalTaxId = objReader["VC_Tax_ID"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_Tax_ID"].ToString()) : null;
                    objProvider.NPI = objReader["VC_NPI"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_NPI"].ToString()) : null;
                    objProvider.Address1 = objReader["VC_Address_1"] != DBNull.Value ? objReader["VC_Address_1"].ToString() : "";
                    objProvider.Address2 = objReader["VC_Address_2"] != DBNull.Value ? objReader["VC_Address_2"].ToString() : "";
                    objProvider.City = objReader["VC_City"] != DBNull.Value ? objReader["VC_City"].ToString() : "";
                    objProvider.State = objReader["VC_State"] != DBNull.Value ? objReader["VC_State"].ToString() : "";
                    objProvider.ZipCode = objReader["VC_Zip_Code"] != DBNull.Value ? objReader["VC_Zip_Code"].ToString() : "";
                    objProvider.ClientID = objReader["N_Client_ID"] != DBNull.Value ? Convert.ToInt64(objReader["N_Client_ID"]) : 0;
                    // The taxonomy string is stored whole; only its parts are sent on to the
                    // speciality lookup below.
                    objProvider.TaxonomyCode = objReader["VC_Speciality_Taxonomy"] != DBNull.Value ? objReader["VC_Speciality_Taxonomy"].ToString() : "";
                    // Two-step speciality lookup: the last '/' segment is the taxonomy code and
                    // everything before it is the specialist name, and both go to
                    // GetSpecialityCode. "Alpha/Beta/Gamma" sends "Gamma" and "Alpha/Beta"; an
                    // empty taxonomy sends "" for both. This opens a second connection while this
                    // reader is open, and any error from it lands in this catch.
                    objProvider.SpecialityCode = GetSpecialityCode(GetTaxonomyCode(objProvider.TaxonomyCode), GetSpecialistName(objProvider.TaxonomyCode));
                }
            }
            catch (Exception ex)
            {
                // Errors, including those from the nested speciality query, go to HandleException;
                // if it returns, objProvider is returned as built so far, and it is null when no
                // row was read.
                HandleException("GetProvider", ex, "Error", "Claim", "", true);

            }
            finally
            {
                if (objDbConnection != null) objDbConnection.Close();
            }
            return objProvider;
        }

        /// <summary>
        /// Referring-provider lookup by id through prc_ClmGetReferringProvider. Unlike the billing
        /// lookups, first, last and middle names are read as plain text and only the NPI is
        /// decrypted. No address, tax id or speciality is filled.
        /// </summary>
        public BO.Provider GetReferringProvider(decimal providerId)
        {
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            BO.Provider objProvider = null;

            try
            {
                SqlCommand objCommand = objDbConnection.CreateCommand();
                objCommand.CommandType = CommandType.StoredProcedure;
                SqlParameter refProIdSqlParameter = objCommand.Parameters.Add("@N_RefProId", SqlDbType.Decimal);
                refProIdSqlParameter.Direction = ParameterDirection.Input;
                refProIdSqlParameter.Value = providerId;

                objCommand.CommandText = "prc_ClmGetReferringProvider";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                if (objReader.Read())
                {
                    objProvider = new BO.Provider();
                    objProvider.FirstName = objReader["FirstName"] != DBNull.Value ? objReader["FirstName"].ToString() : null;
                    objProvider.LastName = objReader["LastName"] != DBNull.Value ? objReader["LastName"].ToString() : null;
                    objProvider.MiddleInitial = objReader["MiddleName"] != DBNull.Value ? objReader["MiddleName"].ToString() : "";
                    objProvider.NPI = objReader["VC_NPI"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_NPI"].ToString()) : null;
                }
            }
            catch (Exception ex)
            {
                HandleException("GetReferringProvider", ex, "Error", "Claim", "", true);

            }
            finally
            {
                if (objDbConnection != null) objDbConnection.Close();
            }
            return objProvider;
        }

        //It's a 2 step process; 1st GetTaxonomyCode 2) GetSpecialistCode 
        #region Get Taxonomy / Provider

        public static string GetTaxonomyCode(string taxonomyStr)
        {
            // Returns the trimmed text after the last '/'. " Alpha / Beta / Gamma " gives "Gamma",
            // "Gamma" with no slash gives "Gamma", and "Alpha/" with a trailing slash gives "".
            // Null or empty input returns "".
            string taxonomyCode = "";
            if (string.IsNullOrEmpty(taxonomyStr))
            {
                return taxonomyCode;
            }

            // StringSplitOptions.None keeps empty pieces, so the last element is whatever follows
            // the final slash, even when that is empty.
            string[] taxonomyStrs = taxonomyStr.Split(new string[] { "/" }, StringSplitOptions.None);
            if (taxonomyStrs.Length > 0)
            {
                taxonomyCode = taxonomyStrs[taxonomyStrs.Length - 1].Trim();
            }
            else
            {
                taxonomyCode = taxonomyStr;
            }
            return taxonomyCode.Trim();
        }

        public static string GetSpeciality(string taxonomyStr)
        {
            // Returns the trimmed second-to-last '/' segment: "Alpha/Beta/Gamma" gives "Beta".
            // With no slash the whole input is returned trimmed, so "Gamma" gives "Gamma", whereas
            // GetSpecialistName gives "" for the same input.
            string speciality = "";
            if (string.IsNullOrEmpty(taxonomyStr))
            {
                return speciality;
            }
            string[] taxonomyStrs = taxonomyStr.Split(new string[] { "/" }, StringSplitOptions.None);
            if (taxonomyStrs.Length > 1)
            {
                speciality = taxonomyStrs[taxonomyStrs.Length - 2].Trim();
            }
            else
            {
                speciality = taxonomyStr;
            }
            return speciality.Trim();
        }



        public static string GetSpecialistName(string taxonomyStr)
        {
            // Rebuilds everything before the last segment, rejoined with '/', without trimming the
            // pieces: "Alpha/Beta/Gamma" gives "Alpha/Beta" and "Alpha / Gamma" gives "Alpha ".
            // Input with no slash gives "" because the loop stops one short of the final piece.
            string specialityname = "";
            if (string.IsNullOrEmpty(taxonomyStr))
            {
                return specialityname;
            }
            string[] taxonomyStrs = taxonomyStr.Split(new string[] { "/" }, StringSplitOptions.None);
            if (taxonomyStrs.Length > 0)
            {
                for (int i = 0; i < taxonomyStrs.Length - 1; i++)
                {
                    // The check looks at the accumulated value, not at the piece, so leading empty
                    // pieces are dropped: "/Beta/Gamma" gives "Beta", not "/Beta".
                    if (specialityname == "")
                        specialityname = taxonomyStrs[i];
                    else
                        specialityname = specialityname + "/" + taxonomyStrs[i];
                }
            }
            else
            {
                specialityname = taxonomyStr;
            }
            return specialityname;
        }



        /*
         * Schema for Speciality Code
         * 
         * Param
         * 1. Taxonomy Name 
         *      @Taxonomy
         * 2. Specialist Name 
         *      @SpecType
         */
        private string GetSpecialityCode(string sSpecTaxonomy, string sSpecType)
        {
            // Looks up the speciality code for a taxonomy code and specialist name via
            // clm_GetSpecialityCode. A BO.Provider instance only carries the value from the reader
            // to the return statement. Errors are rethrown, so in GetProvider they reach that
            // method's HandleException call.
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            BO.Provider objProvider = null;
            try
            {
                SqlCommand objCommand = objDbConnection.CreateCommand();
                objCommand.CommandType = CommandType.StoredProcedure;
                SqlParameter taxonomySqlParameter = objCommand.Parameters.Add("@Taxonomy", SqlDbType.VarChar);
                taxonomySqlParameter.Direction = ParameterDirection.Input;
                taxonomySqlParameter.Value = sSpecTaxonomy;

                SqlParameter specTypeSqlParameter = objCommand.Parameters.Add("@SpecType", SqlDbType.VarChar);
                specTypeSqlParameter.Direction = ParameterDirection.Input;
                specTypeSqlParameter.Value = sSpecType;

                objCommand.CommandText = "clm_GetSpecialityCode";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                // Only the first matching row is used.
                if (objReader.Read())
                {
                    objProvider = new BO.Provider();

                    objProvider.SpecialityCode = objReader["VC_Sp_Code"] != DBNull.Value ? objReader["VC_Sp_Code"].ToString() : "";

                }
            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                if (objDbConnection != null) objDbConnection.Close();
            }
            // Both no-row and null-or-empty-code outcomes collapse to "", so this method returns
            // "" rather than null when nothing is found.
            if (objProvider != null)
            {
                if (!string.IsNullOrEmpty(objProvider.SpecialityCode))
                    return objProvider.SpecialityCode;
                else
                    return "";
            }
            else
            {
                return "";
            }
        }

        #endregion
        /***************************************Get Taxonomy/Provider ends *************************/
        /// <summary>
        /// Gets the provider info for Referring Provider
        /// </summary>
        /// <param name="providerId">provider user id</param>
        /// <returns></returns>
        public BO.Provider GetReferringProvider(decimal providerId, string medisoftCode)
        {
            // Uses the same id-or-code choice and the same clm_GetProvider procedure as
            // GetProvider but maps fewer fields. There is no middle initial, taxonomy or
            // speciality code, so no second query is made. Errors are rethrown rather than passed
            // to HandleException.
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            BO.Provider objProvider = null;
            try
            {
                SqlCommand objCommand = objDbConnection.CreateCommand();
                objCommand.CommandType = CommandType.StoredProcedure;

                if (string.IsNullOrEmpty(medisoftCode))
                {
                    SqlParameter providerIdSqlParameter = objCommand.Parameters.Add("@ProviderId", SqlDbType.Decimal);
                    providerIdSqlParameter.Direction = ParameterDirection.Input;
                    providerIdSqlParameter.Value = providerId;
                }
                else
                {
                    SqlParameter medisoftCodeSqlParameter = objCommand.Parameters.Add("@MedisoftCode", SqlDbType.VarChar);
                    medisoftCodeSqlParameter.Direction = ParameterDirection.Input;
                    medisoftCodeSqlParameter.Value = medisoftCode;
                }

                objCommand.CommandText = "clm_GetProvider";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                // Returns null when no provider matches.
                if (objReader.Read())
                {
                    objProvider = new BO.Provider();
                    objProvider.FirstName = objReader["VC_First_Name"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_First_Name"].ToString()) : null;
                    objProvider.LastName = objReader["VC_Last_Name"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_Last_Name"].ToString()) : null;
                    objProvider.Address1 = objReader["VC_Address_1"] != DBNull.Value ? objReader["VC_Address_1"].ToString() : "";
                    objProvider.Address2 = objReader["VC_Address_1"] != DBNull.Value ? objReader["VC_Address_2"].ToString() : "";
                    objProvider.City = objReader["VC_City"] != DBNull.Value ? objReader["VC_City"].ToString() : "";
                    objProvider.State = objReader["VC_State"] != DBNull.Value ? objReader["VC_State"].ToString() : "";
                    objProvider.ZipCode = objReader["VC_Zip_Code"] != DBNull.Value ? objReader["VC_Zip_Code"].ToString() : "";
                    objProvider.FederalTaxId = objReader["VC_Tax_ID"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_Tax_ID"].ToString()) : null;
                    objProvider.NPI = objReader["VC_NPI"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_NPI"].ToString()) : null;
                    objProvider.ClientID = objReader["N_Client_ID"] != DBNull.Value ? Convert.ToInt64(objReader["N_Client_ID"]) : 0;
                }
            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                if (objDbConnection != null) objDbConnection.Close();
            }
            return objProvider;
        }
        /// <summary>
        /// Collects every service line clm_GetCPTCodes returns for a patient and appointment date,
        /// in the order the procedure returns them. The list exists before the query, so no
        /// matching rows gives an empty list, not null; errors are rethrown.
        /// </summary>
        public List<CPTCode> GetProcedureCodes(decimal patientId, DateTime appDate)
        {
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            List<CPTCode> cptCodes = new List<CPTCode>();


            try
            {
                SqlCommand objCommand = objDbConnection.CreateCommand();
                objCommand.CommandType = CommandType.StoredProcedure;
                SqlParameter patientIdSqlParameter = objCommand.Parameters.Add("@PatientId", SqlDbType.Decimal);
                patientIdSqlParameter.Direction = ParameterDirection.Input;
                patientIdSqlParameter.Value = patientId;

                SqlParameter appDateSqlParameter = objCommand.Parameters.Add("@AppointmentDate", SqlDbType.DateTime);
                appDateSqlParameter.Direction = ParameterDirection.Input;
                appDateSqlParameter.Value = appDate;

                objCommand.CommandText = "clm_GetCPTCodes";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                while (objReader.Read())
                {
                    CPTCode objCPTCode = LoadCPTCode(objReader);
                    cptCodes.Add(objCPTCode);
                }

            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                if (objDbConnection != null) objDbConnection.Close();
            }
            return cptCodes;
        }

        /// <summary>
        /// Claim-level variant filtered by claim, client, provider and provider type through
        /// prc_clmGetCPTCodes. Errors go to HandleException; if it returns, the list holds whatever
        /// rows were read before the failure.
        /// </summary>
        public List<CPTCode> GetClaimProcedureCodes(decimal ClaimId, decimal ClientId, decimal providerId, string Taxonomy)
        {
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            List<CPTCode> cptCodes = new List<CPTCode>();


            try
            {
                SqlCommand objCommand = objDbConnection.CreateCommand();
                objCommand.CommandType = CommandType.StoredProcedure;
                SqlParameter claimIdSqlParameter = objCommand.Parameters.Add("@ClaimId", SqlDbType.Decimal);
                claimIdSqlParameter.Direction = ParameterDirection.Input;
                claimIdSqlParameter.Value = ClaimId;
                SqlParameter clientIdSqlParameter = objCommand.Parameters.Add("@CliendId", SqlDbType.Decimal);
                clientIdSqlParameter.Direction = ParameterDirection.Input;
                clientIdSqlParameter.Value = ClientId;
                SqlParameter providerIdSqlParameter = objCommand.Parameters.Add("@ProviderID", SqlDbType.Decimal);
                providerIdSqlParameter.Direction = ParameterDirection.Input;
                providerIdSqlParameter.Value = providerId;
                // The Taxonomy argument is bound to @ProviderType as NVarChar; stored-procedure
                // parameters are matched by name, so each name here must equal the procedure's
                // declared name.
                SqlParameter TaxonomySqlParameter = objCommand.Parameters.Add("@ProviderType", SqlDbType.NVarChar);
                TaxonomySqlParameter.Direction = ParameterDirection.Input;
                TaxonomySqlParameter.Value = Taxonomy;

                objCommand.CommandText = "prc_clmGetCPTCodes";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                while (objReader.Read())
                {
                    CPTCode objCPTCode = LoadCPTCode(objReader);
                    cptCodes.Add(objCPTCode);
                }

            }
            catch (Exception ex)
            {
                HandleException("GetClaimProcedureCode", ex, "Error", "Claim", "", true);

            }
            finally
            {
                if (objDbConnection != null) objDbConnection.Close();
            }
            return cptCodes;
        }


        /// <summary>
        /// Appointment-based overload using clm_GetAppointmentCPTCodes, with the same empty-list
        /// and rethrow behaviour as the patient-and-date overload.
        /// </summary>
        public List<CPTCode> GetProcedureCodes(decimal appointmentId)
        {
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            List<CPTCode> cptCodes = new List<CPTCode>();


            try
            {
                SqlCommand objCommand = objDbConnection.CreateCommand();
                objCommand.CommandType = CommandType.StoredProcedure;
                SqlParameter appointmentIdSqlParameter = objCommand.Parameters.Add("@AppointmentID", SqlDbType.Decimal);
                appointmentIdSqlParameter.Direction = ParameterDirection.Input;
                appointmentIdSqlParameter.Value = appointmentId;

                objCommand.CommandText = "clm_GetAppointmentCPTCodes";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                while (objReader.Read())
                {
                    CPTCode objCPTCode = LoadCPTCode(objReader);
                    cptCodes.Add(objCPTCode);
                }

            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                if (objDbConnection != null) objDbConnection.Close();
            }
            return cptCodes;
        }

        /// <summary>
        /// Maps the reader's current row into a CPTCode and is shared by all three procedure-code
        /// queries. Each of their procedures must therefore return every column read here,
        /// including "Adjustment Amount", "Adjudicated Date" and the NDC columns. A column name
        /// missing from the result set throws IndexOutOfRangeException.
        /// </summary>
        private static CPTCode LoadCPTCode(SqlDataReader objReader)
        {
            CPTCode objCPTCode = new CPTCode();
            // TransactionID becomes Id through Convert.ToInt64, and a null value gives 0.
            objCPTCode.Id = objReader["TransactionID"] != DBNull.Value ? Convert.ToInt64(objReader["TransactionID"]) : 0;
            objCPTCode.Code = objReader["Procedure_Code"] != DBNull.Value ? objReader["Procedure_Code"].ToString() : "";
            objCPTCode.Unit = objReader["Units"] != DBNull.Value ? Convert.ToDecimal(objReader["Units"]) : 0;
            // A null start or end date becomes DateTime.Now at load time, so lines loaded moments
            // apart can get different fallback dates. AdjudicatedDate instead stays null when
            // absent.
            objCPTCode.StartDate = objReader["Date_From"] != DBNull.Value ? Convert.ToDateTime(objReader["Date_From"]) : DateTime.Now;
            objCPTCode.EndDate = objReader["Date_To"] != DBNull.Value ? Convert.ToDateTime(objReader["Date_To"]) : DateTime.Now;
            objCPTCode.Amount = objReader["Amount"] != DBNull.Value ? Convert.ToDecimal(objReader["Amount"]) : 0;
            objCPTCode.AttendingProviderCode = objReader["Attending_Provider"] != DBNull.Value ? objReader["Attending_Provider"].ToString() : "";
            objCPTCode.Modifiers = objReader["modifiers"] != DBNull.Value ? objReader["modifiers"].ToString() : "";
            objCPTCode.ICD9Codes = objReader["icd9codes"] != DBNull.Value ? objReader["icd9codes"].ToString() : "";
            //For ERA
            objCPTCode.PayerPaid = objReader["Payment"] != DBNull.Value ? Convert.ToDecimal(objReader["Payment"]) : 0;
            objCPTCode.Adjustment = objReader["Adjustment Amount"] != DBNull.Value ? Convert.ToDecimal(objReader["Adjustment Amount"]) : 0;
            objCPTCode.AdjudicatedDate = objReader["Adjudicated Date"] != DBNull.Value ? Convert.ToDateTime(objReader["Adjudicated Date"]) : (DateTime?)null;
            objCPTCode.NDCCode = objReader["NDCCode"] != DBNull.Value ? objReader["NDCCode"].ToString() : "";
            objCPTCode.NDCMeasure = objReader["NDCMeasuement"] != DBNull.Value ? objReader["NDCMeasuement"].ToString() : "";
            return objCPTCode;
        }

        /// <summary>
        /// Loads the client named by clmClient.ClientId via clm_GetClient and overlays
        /// provider-specific values from clmClient.ProviderClient. A null clmClient raises
        /// NullReferenceException inside the try, which goes to HandleException like any query
        /// error. The result is null when no client row exists.
        /// </summary>
        public BO.Client GetClient(global::ERAReader.BO.Claim clmClient)
        {
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            BO.Client objClient = null;

            try
            {

                SqlCommand objCommand = objDbConnection.CreateCommand();
                objCommand.CommandType = CommandType.StoredProcedure;
                SqlParameter clientIdSqlParameter = objCommand.Parameters.Add("@ClientId", SqlDbType.Decimal);
                clientIdSqlParameter.Direction = ParameterDirection.Input;
                clientIdSqlParameter.Value = clmClient.ClientId;

                objCommand.CommandText = "clm_GetClient";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                if (objReader.Read())
                {
                    objClient = new BO.Client();
                    // Client name, tax id and NPI are decrypted, while address parts are copied as
                    // read.
                    objClient.ClientName = objReader["VC_Client_Name"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_Client_Name"].ToString()) : null;
                    objClient.Address1 = objReader["VC_Address_1"] != DBNull.Value ? objReader["VC_Address_1"].ToString() : "";
                    objClient.Address2 = objReader["VC_Address_1"] != DBNull.Value ? objReader["VC_Address_2"].ToString() : "";
                    objClient.City = objReader["VC_City"] != DBNull.Value ? objReader["VC_City"].ToString() : "";
                    objClient.State = objReader["VC_State"] != DBNull.Value ? objReader["VC_State"].ToString() : "";
                    objClient.ZipCode = objReader["VC_Zip_Code"] != DBNull.Value ? objReader["VC_Zip_Code"].ToString() : "";
                    // Tax id, CLIA and authorization number come from the claim's ProviderClient.
                    // When ProviderClient is null, tax id is the client's own (decrypted) and the
                    // other two keep the defaults of a new Client.
                    objClient.FederalTaxId = clmClient.ProviderClient != null ? clmClient.ProviderClient.FederalTaxId : (objReader["VC_Tax_ID"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_Tax_ID"].ToString()) : null);
                    // NPI is always taken from the client row, even when ProviderClient is set.
                    objClient.NPI = objReader["VC_NPI"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_NPI"].ToString()) : null;
                    if (clmClient.ProviderClient != null)
                    {
                        objClient.CLIA = clmClient.ProviderClient.CLIA;
                        objClient.AuthorizationNum = clmClient.ProviderClient.AuthorizationNum;
                    }
                    // AX_Client_ID becomes null, not "", when the column is null.
                    objClient.AX_Client_ID = objReader["VC_AX_Client_ID"] != DBNull.Value ? objReader["VC_AX_Client_ID"].ToString() : null;
                    objClient.ClientID = objReader["N_Client_ID"] != DBNull.Value ? Convert.ToInt64(objReader["N_Client_ID"]) : 0;
                }
            }
            catch (Exception ex)
            {
                HandleException("GetClient", ex, "Error", "Claim", "", true);

            }
            finally
            {
                if (objDbConnection != null) objDbConnection.Close();
            }
            return objClient;
        }




        /// <summary>
        /// Gets the service facility location of the claim
        /// </summary>
        /// <param name="clmClient">claim holding the facility id</param>
        /// <returns></returns>
        public BO.Client GetServiceFacilityLocation(global::ERAReader.BO.Claim clmClient)
        {
            // Loads the service facility for clmClient.facilityId through
            // prc_ClmGetServiceFacilityLocation into a BO.Client. It maps name, address, NPI and
            // client id but no tax id, CLIA or authorization number, so those keep a new Client's
            // defaults.
            SqlConnection objDbConnection = new SqlConnection(DBDataContext.ConnectionString);
            BO.Client objClient = null;
            try
            {
                SqlCommand objCommand = objDbConnection.CreateCommand();
                objCommand.CommandType = CommandType.StoredProcedure;
                SqlParameter facilityIdSqlParameter = objCommand.Parameters.Add("@N_AlLocId", SqlDbType.Decimal);
                facilityIdSqlParameter.Direction = ParameterDirection.Input;
                // facilityId goes through Convert.ToDecimal before binding; a value that cannot be
                // converted throws here and is handed to HandleException.
                facilityIdSqlParameter.Value = Convert.ToDecimal(clmClient.facilityId);

                objCommand.CommandText = "prc_ClmGetServiceFacilityLocation";
                objDbConnection.Open();
                SqlDataReader objReader = objCommand.ExecuteReader();
                if (objReader.Read())
                {
                    objClient = new BO.Client();
                    objClient.ClientName = objReader["VC_Client_Name"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_Client_Name"].ToString()) : null;
                    objClient.Address1 = objReader["VC_Address_1"] != DBNull.Value ? objReader["VC_Address_1"].ToString() : "";
                    objClient.Address2 = objReader["VC_Address_1"] != DBNull.Value ? objReader["VC_Address_2"].ToString() : "";
                    objClient.City = objReader["VC_City"] != DBNull.Value ? objReader["VC_City"].ToString() : "";
                    objClient.State = objReader["VC_State"] != DBNull.Value ? objReader["VC_State"].ToString() : "";
                    objClient.ZipCode = objReader["VC_Zip_Code"] != DBNull.Value ? objReader["VC_Zip_Code"].ToString() : "";
                    objClient.NPI = objReader["VC_NPI"] != DBNull.Value ? Cryptography.Decrypt(objReader["VC_NPI"].ToString()) : null;
                    objClient.ClientID = objReader["N_Client_ID"] != DBNull.Value ? Convert.ToInt64(objReader["N_Client_ID"]) : 0;
                }
            }
            catch (Exception ex)
            {
                // If HandleException returns, the method returns null when the failure came before
                // a row was read.
                HandleException("GetServiceFacilityLocation", ex, "Error", "Claim", "", true);

            }
            finally
            {
                if (objDbConnection != null) objDbConnection.Close();
            }
            return objClient;
        }

    }
}
