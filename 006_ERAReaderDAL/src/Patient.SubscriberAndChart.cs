/*
 * Reads, saves and updates patient insurance (subscriber) rows and patient name, address and PCP
 * fields through the LINQ to SQL context _dataContext. Each write method commits with
 * SubmitChanges on that shared context, so it also flushes any other changes pending there. Chart
 * numbers come from first resolving a client from the code: exactly eight characters means the AX
 * client ID, anything else a numeric client ID. The client's chart number type then picks one of
 * three numbering schemes, and GetAutoGenerateChartType repeats that lookup without building a
 * number. Image attachments bypass the context and run a stored procedure on a separate
 * SqlConnection.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;

namespace ERAReader.DAL
{
    public partial class Patient : IPatient, IDisposable
    {
        /// <summary>
        /// To Get Patient Subscriber Information
        /// </summary>
        /// <param name="pPatientID">Patient Identity of Array List to be passed</param>
        /// <returns>List of Patient subscriber information Object or else null if not found</returns>
        public IList<BO.Patient> GetPatientSubscriberInfo(decimal pPatientID)
        {
            IList<BO.Patient> _patient = new List<BO.Patient>();
            // The converter receives both the insurance and patient tables plus the ID, and
            // whatever list it returns, including null, is passed straight back.
            _patient = DAL.Converters.PatientConverter.ToModel(_dataContext.tbl_Patient_Insurance_Infos, _dataContext.tbl_Patients, pPatientID);
            return _patient;
        }

        /// <summary>
        /// To Check wheter Patient insurance info is available or not
        /// </summary>
        /// <param name="pPatientID"></param>
        /// <param name="pInsuranceID"></param>
        /// <param name="pPolicy"></param>
        /// <param name="pClientID"></param>
        public bool IsPatientInsuranceInfoExist(decimal pPatientID, decimal pInsuranceID, string pPolicy, decimal pClientID, decimal pDependantID)
        {
            bool isExist = false;
            // Delegates to a ToModel overload that takes the whole context and all five keys and
            // returns a bool; this method adds no logic of its own.
            isExist = DAL.Converters.PatientConverter.ToModel(_dataContext, pPatientID, pInsuranceID, pPolicy, pClientID, pDependantID);
            return isExist;

        }

        /// <summary>
        /// To save Patient Subscriber Information
        /// </summary>
        /// <param name="pPatient">Patient Information Object</param>
        public void SavePatientSubscriberInfo(BO.Patient pPatient)
        {
            try
            {

                // SingleOrDefault returns null when no active, non-deleted row matches patient,
                // insurance, policy and dependant. It throws InvalidOperationException if more
                // than one matches, so these four values plus the two flags must identify at most
                // one row.
                tbl_Patient_Insurance_Info _tblPatientInsuranceInfo = _dataContext.tbl_Patient_Insurance_Infos.SingleOrDefault
                (
                    p => p.N_Patient_IDF.Equals(pPatient.ID)
                    && p.N_Insurance_IDF.Equals(pPatient.InsuranceID)
                    && p.VC_Policy_Num.Equals(pPatient.PolicyNum)
                    && p.N_Dependant_IDF.Equals(pPatient.DependantID)
                    && p.B_Is_Deleted == false
                    && p.B_InActive == false
                );

                // No match means a new row is built and queued with InsertOnSubmit; nothing
                // reaches the database until SubmitChanges below.
                if (_tblPatientInsuranceInfo == null)
                {
                    _tblPatientInsuranceInfo = new tbl_Patient_Insurance_Info();


                    _tblPatientInsuranceInfo.N_Insurance_IDF = pPatient.InsuranceID;
                    _tblPatientInsuranceInfo.N_Patient_IDF = pPatient.ID;
                    _tblPatientInsuranceInfo.VC_Insurance_Type = pPatient.InsuranceType;
                    _tblPatientInsuranceInfo.VC_Sub_Chart_Number = pPatient.ChartNumber;
                    _tblPatientInsuranceInfo.VC_Policy_Num = pPatient.PolicyNum;
                    _tblPatientInsuranceInfo.VC_Group_Num = pPatient.GroupNum;
                    _tblPatientInsuranceInfo.VC_Capitated = pPatient.Capitated;
                    _tblPatientInsuranceInfo.SDT_Effective_Date = pPatient.EffectiveDate;
                    _tblPatientInsuranceInfo.SDT_Termination_Date = pPatient.TerminationDate;
                    _tblPatientInsuranceInfo.VC_PCP_During_Hours = pPatient.PCPDuringHours;
                    _tblPatientInsuranceInfo.N_Dependant_IDF = pPatient.DependantID;
                    _tblPatientInsuranceInfo.VC_PatientName = pPatient.DependantName;
                    _tblPatientInsuranceInfo.VC_DependantRelationship = pPatient.DependantRelationship;
                    
                    // The modified time is copied only when supplied, so a new row without it
                    // keeps whatever value the new entity starts with.
                    if (pPatient.ModifiedON != null)
                        _tblPatientInsuranceInfo.SDT_Modified_ON = (System.DateTime)pPatient.ModifiedON;


                    _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(_tblPatientInsuranceInfo);
                }
                else
                {
                    // An existing match has the same fields overwritten in place. The key fields
                    // it was matched on get the same values back, and the context tracks every
                    // edit for SubmitChanges.
                    _tblPatientInsuranceInfo.N_Insurance_IDF = pPatient.InsuranceID;
                    _tblPatientInsuranceInfo.N_Patient_IDF = pPatient.ID;
                    _tblPatientInsuranceInfo.VC_Insurance_Type = pPatient.InsuranceType;
                    _tblPatientInsuranceInfo.VC_Sub_Chart_Number = pPatient.ChartNumber;
                    _tblPatientInsuranceInfo.VC_Policy_Num = pPatient.PolicyNum;
                    _tblPatientInsuranceInfo.VC_Group_Num = pPatient.GroupNum;
                    _tblPatientInsuranceInfo.VC_Capitated = pPatient.Capitated;
                    _tblPatientInsuranceInfo.SDT_Effective_Date = pPatient.EffectiveDate;
                    _tblPatientInsuranceInfo.SDT_Termination_Date = pPatient.TerminationDate;
                    _tblPatientInsuranceInfo.VC_PCP_During_Hours = pPatient.PCPDuringHours;
                    _tblPatientInsuranceInfo.N_Dependant_IDF = pPatient.DependantID;
                    _tblPatientInsuranceInfo.VC_PatientName = pPatient.DependantName;
                    _tblPatientInsuranceInfo.VC_DependantRelationship = pPatient.DependantRelationship;
                    if (pPatient.ModifiedON != null)
                        _tblPatientInsuranceInfo.SDT_Modified_ON = (System.DateTime)pPatient.ModifiedON;
                }
                // Commits either the insert or the tracked updates, together with anything else
                // pending on the shared context.
                _dataContext.SubmitChanges();
            }
            catch
            {

                // Rethrows with the original stack, so callers see the LINQ or SQL exception
                // unchanged.
                throw;
            }
        }


        /// <summary>
        /// To Get Auto Generate Chart Type
        /// </summary>
        /// <param name="pClientCode">Client Code</param>
        /// <returns>Auto Generate Chart Type</returns>
        public int? GetAutoGenerateChartType(string pClientCode = "")
        {
            // Starts at 0, but every path below overwrites it. The result is therefore either the
            // client's N_ChartNumber_Type, which may be null, or the LAST_FIRST_NUMBER fallback.
            int? iChartNumberType = 0;
            // A null code throws here, before any lookup. Codes not exactly eight characters long
            // are treated as a numeric client ID, so "42" looks up N_Client_ID 42.
            if (pClientCode.Length != 8)
            {
                try
                {
                    // Any failure lands in the catch: a code that will not convert to decimal,
                    // more than one match, or no match, where the null client makes the next line
                    // throw.
                    tbl_In_Client _tblInClient = _dataContext.tbl_In_Clients.SingleOrDefault<tbl_In_Client>(p => p.N_Client_ID.Equals(Convert.ToDecimal(pClientCode)));
                    decimal iClientId = _tblInClient.N_Client_ID;
                    iChartNumberType = _tblInClient.N_ChartNumber_Type;
                }
                catch
                {
                    iChartNumberType = (int)BO.Common.ConstantsEnums.CHARTNUMBERTYPE.LAST_FIRST_NUMBER;
                }
            }
            else
            {
                // This branch has no catch; an 8-character code with no matching client falls
                // back to type 1 through the null check below.
                tbl_In_Client _tblInClient = _dataContext.tbl_In_Clients.SingleOrDefault<tbl_In_Client>(p => p.VC_AX_Client_ID.Equals(pClientCode));
                if (_tblInClient != null)
                {
                    decimal iClientId = _tblInClient.N_Client_ID;
                    iChartNumberType = _tblInClient.N_ChartNumber_Type;
                }
                else
                    iChartNumberType = (int)BO.Common.ConstantsEnums.CHARTNUMBERTYPE.LAST_FIRST_NUMBER;
            }
            return iChartNumberType;
        }

        /// <summary>
        /// To Auto generate the chart number
        /// </summary>
        /// <param name="pPatientFirstName">Patient First Name</param>
        /// <param name="pPatientLastName">Patient Last Name</param>
        /// <param name="pClientCode">Client Code</param>
        /// <returns>Auto Generate Chart Number</returns>
        public string AutoGenerateChartNumber(string pPatientFirstName, string pPatientLastName, string pClientCode = "")
        {
            // Defaults for when no client is found: the LAST_FIRST_NUMBER scheme, starting number
            // "1000", an empty chart number, and client ID 0, which the patient queries below then
            // filter on.
            int? iChartNumberType = (int)BO.Common.ConstantsEnums.CHARTNUMBERTYPE.LAST_FIRST_NUMBER;
            string sDefaultChartNumber = "1000";
            string sChartNumber = string.Empty;
            decimal iClientId = 0;
            if (pClientCode.Length != 8)
            {
                try
                {
                    // Same lookup as GetAutoGenerateChartType, but it also reads the client's
                    // starting number. If the lookup fails, iClientId stays 0 and the scheme falls
                    // back to LAST_FIRST_NUMBER.
                    tbl_In_Client _tblInClient = _dataContext.tbl_In_Clients.SingleOrDefault<tbl_In_Client>(p => p.N_Client_ID.Equals(Convert.ToDecimal(pClientCode)));
                    iClientId = _tblInClient.N_Client_ID;
                    iChartNumberType = _tblInClient.N_ChartNumber_Type;
                    if (_tblInClient.N_Starting_ChartNumber != null)
                    {
                        sDefaultChartNumber = _tblInClient.N_Starting_ChartNumber;
                    }
                }
                catch
                {
                    iChartNumberType = (int)BO.Common.ConstantsEnums.CHARTNUMBERTYPE.LAST_FIRST_NUMBER;
                }
            }
            else
            {
                // An eight-character code is matched against VC_AX_Client_ID. With no match the
                // defaults stand; there is no catch here, so a duplicate match throws out of the
                // method.
                tbl_In_Client _tblInClient = _dataContext.tbl_In_Clients.SingleOrDefault<tbl_In_Client>(p => p.VC_AX_Client_ID.Equals(pClientCode));
                if (_tblInClient != null)
                {
                    iClientId = _tblInClient.N_Client_ID;
                    iChartNumberType = _tblInClient.N_ChartNumber_Type;
                    if (_tblInClient.N_Starting_ChartNumber != null)
                    {
                        sDefaultChartNumber = _tblInClient.N_Starting_ChartNumber;
                    }
                }
            }
            // Type values other than CLIENT_NUMBER and NUMBER, including null, go to the
            // name-based default.
            switch (iChartNumberType)
            {
                case (int)BO.Common.ConstantsEnums.CHARTNUMBERTYPE.CLIENT_NUMBER:
                    #region Chart Number Type : Incremental
                    // Counts all of the client's patients, whatever their chart numbers look like.
                    int count = _dataContext.tbl_Patients.Count(p => p.N_Client_IDF.Equals(iClientId));
                    if (count > 0)
                    {
                        // Example: code "12345678", starting number "1000" and 5 patients give
                        // "12345678" + "1005". With no patients the start is appended as is. A
                        // non-numeric starting number makes Convert.ToInt64 throw out of the
                        // method.
                        long chartNumber = Convert.ToInt64(sDefaultChartNumber) + count;
                        return pClientCode + chartNumber.ToString();
                    }
                    else
                        return pClientCode + sDefaultChartNumber;
                #endregion
                case (int)BO.Common.ConstantsEnums.CHARTNUMBERTYPE.NUMBER:
                    #region Chart Number Type: Client ID With Alphanumeric Number
                    long iNumber = 0;
                    try
                    {
                        // Collects every chart number of the client's patients. Those that parse
                        // as int keep their value and the rest stay 0 in numbers, so ["17", "ABC",
                        // "42"] becomes [17, 0, 42] with a maximum of 42.
                        var sNumber = (from p in _dataContext.tbl_Patients
                                       where p.N_Client_IDF == iClientId
                                       select p.VC_Chart_Number).ToArray();
                        int[] numbers = new int[sNumber.Length];
                        int num = 0;
                        for (int i = 0; i < sNumber.Length; i++)
                        {
                            try
                            {
                                if (int.TryParse(sNumber[i], out num))
                                    numbers[i] = int.Parse(sNumber[i]);
                            }
                            catch
                            {
                            }
                        }
                        // With no patients the array is empty and Max throws; the catch turns
                        // that, and any query failure, into 0.
                        iNumber = numbers.Max();
                    }
                    catch
                    {
                        iNumber = 0;
                    }
                    // A maximum of 0 returns the starting number unchanged. Otherwise the next
                    // number is max + 1, so 42 gives "43" for clients without a prefix. Unlike
                    // CLIENT_NUMBER, the client code is not prepended.
                    if (iNumber > 0)
                    {
                        long NumberNxt = 0;
                        string Number = "";
                        if (iClientId == 74 || iClientId == 76 || iClientId == 61) // Clients 74, 76 and 61 get "0" before the Chart Number
                        {
                            NumberNxt = iNumber + 1;
                            Number = "0" + NumberNxt.ToString();
                        }
                        else if (iClientId == 73) // Client 73 gets "00" before the Chart Number
                        {
                            NumberNxt = iNumber + 1;
                            Number = "00" + NumberNxt.ToString();
                        }
                        else
                        {
                            NumberNxt = iNumber + 1;
                            Number = NumberNxt.ToString();
                        }
                        return Number;
                    }
                    else
                        return sDefaultChartNumber;
                #endregion
                default:
                    #region Chart Number Type: Default
                    // Either name being empty returns the empty string. Apostrophes are stripped
                    // from both names before padding and slicing.
                    if ((pPatientFirstName.Length > 0) && (pPatientLastName.Length > 0))
                    {
                        // Pads the last name to three characters and the first name to two with
                        // zeros, so the Substring calls below have enough characters. A name made
                        // only of apostrophes stays empty and makes Substring throw.
                        if (pPatientLastName.Replace("'", "").Length == 1)
                        {
                            pPatientLastName = pPatientLastName.Replace("'", "") + "00";
                        }
                        else if (pPatientLastName.Replace("'", "").Length == 2)
                        {
                            pPatientLastName = pPatientLastName.Replace("'", "") + "0";
                        }
                        if (pPatientFirstName.Replace("'", "").Length == 1)
                        {
                            pPatientFirstName = pPatientFirstName.Replace("'", "") + "0";
                        }

                        // The stem is three last-name characters plus two first-name characters.
                        // "Li" and "A" become "Li0" and "A0", giving "Li0A0"; "Smith" and "John"
                        // give "SmiJo".
                        sChartNumber = pPatientLastName.Replace("'", "").Substring(0, 3) + pPatientFirstName.Replace("'", "").Substring(0, 2);
                        // Counts the client's chart numbers that contain the stem anywhere, not
                        // only as a prefix, and that count becomes the suffix.
                        List<tbl_Patient> _tblPatients = _dataContext.tbl_Patients.Where(p => p.VC_Chart_Number.Contains(sChartNumber) && p.N_Client_IDF.Equals(iClientId)).ToList();
                        if (_tblPatients.Count > 0)
                        {
                            // The suffix is the count zero-padded to three digits: 3 matches give
                            // "SmiJo003", 42 give "SmiJo042" and 120 give "SmiJo120". With no
                            // matches the result is "SmiJo000".
                            int i = _tblPatients.Count;
                            if (i < 10)
                                return sChartNumber + "00" + i.ToString();
                            else if (i < 100)
                                return sChartNumber + "0" + i.ToString();
                            else
                                return sChartNumber + i.ToString();
                        }
                        else
                            return sChartNumber + "000";
                    }
                    else
                        return sChartNumber;
                #endregion
            }
        }



        /// <summary>
        /// To Save or Update Patient Dependent Attachment
        /// </summary>
        /// <param name="obj"></param>
        /// <returns></returns>
        public bool PatientImageAttachment(BO.PatientImageAttachment obj)
        {
            bool result = false;
            // Uses its own SqlConnection on DBDataContext.ConnectionString rather than
            // _dataContext, so this call is not part of the context's SubmitChanges unit of work.
            System.Data.SqlClient.SqlConnection cn = new System.Data.SqlClient.SqlConnection(DataAccess.DBDataContext.ConnectionString);
            try
            {
                System.Data.SqlClient.SqlCommand cmd = cn.CreateCommand();
                cmd.CommandType = System.Data.CommandType.StoredProcedure;

                System.Data.SqlClient.SqlParameter Param = cmd.Parameters.Add("@N_Patient_ID", System.Data.SqlDbType.Decimal);
                Param.Direction = System.Data.ParameterDirection.Input;
                Param.Value = obj.p_N_Patient_ID;

                Param = cmd.Parameters.Add("@xmlSchemaImages", System.Data.SqlDbType.VarChar);
                Param.Direction = System.Data.ParameterDirection.Input;
                Param.Value = obj.p_XMLSchemaForImages;

                Param = cmd.Parameters.Add("@xmlMapImages", System.Data.SqlDbType.Int);
                Param.Direction = System.Data.ParameterDirection.Input;
                Param.Value = obj.p_XMLMappingForImages;

                Param = cmd.Parameters.Add("@xmlDocImages", System.Data.SqlDbType.NText);
                Param.Direction = System.Data.ParameterDirection.Input;
                Param.Value = obj.p_XMLDocumentForImages;


                // Parameters are passed to the stored procedure by name, and the connection is
                // opened only after the command is fully built.
                cmd.CommandText = "prc_tbl_Patient_Image_Attachments";
                cn.Open();

                int iresult = cmd.ExecuteNonQuery();
                // Returns true only when ExecuteNonQuery reports a positive row count. A procedure
                // that reports no rows affected yields false even though it ran.
                if (iresult > 0)
                {
                    result = true;
                }
            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                // Closes the connection on both success and error, while exceptions still
                // propagate through the rethrow above.
                if (cn != null)
                    cn.Close();
            }
            return result;
        }

        /// <summary>
        /// To Update Patient Subscriber Information
        /// </summary>
        /// <param name="pPatient"></param>
        public void UpdateSubscriberOrPatientInfo(BO.Patient pPatient)
        {
            // Looks the patient up by ID. When none exists nothing is changed, but SubmitChanges
            // still runs and commits any other pending changes on the context.
            tbl_Patient _tblPatient = _dataContext.tbl_Patients.SingleOrDefault<tbl_Patient>(p => p.N_Patient_ID.Equals(pPatient.ID));
            if (_tblPatient != null)
            {
                _tblPatient.VC_First_Name = pPatient.FirstName;
                _tblPatient.VC_Last_Name = pPatient.LastName;
                // DOB is replaced only when given. Convert.ToDateTime parses it with the current
                // culture and throws FormatException on text it cannot read.
                if (string.IsNullOrEmpty(pPatient.DOB) == false)
                    _tblPatient.SDT_DOB = Convert.ToDateTime(pPatient.DOB);
                _tblPatient.VC_Gender = pPatient.Gender;
                _tblPatient.VC_ModifiedBy_IDF = pPatient.ModifiedByID;
                if (pPatient.ModifiedON != null)
                    _tblPatient.SDT_Modified_ON = pPatient.ModifiedON;
            }
            _dataContext.SubmitChanges();
        }

        /// <summary>
        /// To Update Patient Address Information
        /// </summary>
        /// <param name="pPatient"></param>
        public void UpdatePatientAddressInfo(BO.Patient pPatient)
        {
            tbl_Patient _tblPatient = _dataContext.tbl_Patients.SingleOrDefault<tbl_Patient>(p => p.N_Patient_ID.Equals(pPatient.ID));
            if (_tblPatient != null)
            {
                // Every address field is overwritten, so null or empty values in pPatient clear
                // the stored ones; only the modified time is skipped when absent.
                _tblPatient.VC_Address_1 = pPatient.Address1;
                _tblPatient.VC_Address_2 = pPatient.Address2;
                _tblPatient.VC_Zip_Code = pPatient.ZipCode;
                _tblPatient.VC_State = pPatient.State;
                _tblPatient.VC_City = pPatient.City;
                _tblPatient.VC_Country = pPatient.Country;
                _tblPatient.VC_ModifiedBy_IDF = pPatient.ModifiedByID;
                if (pPatient.ModifiedON != null)
                    _tblPatient.SDT_Modified_ON = pPatient.ModifiedON;
            }
            _dataContext.SubmitChanges();
        }

        /// <summary>
        /// To Update Provider Information
        /// </summary>
        /// <param name="pPatient"></param>
        public void UpdatePatientPCPInfo(BO.Patient pPatient)
        {
            // Matches the insurance row by N_Dependant_IDF against pPatient.ID and by N_INS_ID
            // against PatientInsuranceInfoID. Only the PCP name and modifier fields change, and
            // SubmitChanges runs even when nothing matched.
            tbl_Patient_Insurance_Info _tblPatientInsuranceInfo = _dataContext.tbl_Patient_Insurance_Infos.SingleOrDefault<tbl_Patient_Insurance_Info>(p => p.N_Dependant_IDF.Equals(pPatient.ID) && p.N_INS_ID.Equals(pPatient.PatientInsuranceInfoID));
            if (_tblPatientInsuranceInfo != null)
            {
                _tblPatientInsuranceInfo.VC_PCPName = pPatient.PCPName;
                _tblPatientInsuranceInfo.VC_ModifiedBy_Id = pPatient.ModifiedByID;
                if (pPatient.ModifiedON != null)
                    _tblPatientInsuranceInfo.SDT_Modified_ON = Convert.ToDateTime(pPatient.ModifiedON);
            }
            _dataContext.SubmitChanges();
        }
    }
}
