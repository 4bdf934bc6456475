/*
 * Creates patient records, with their insurance, employer and emergency-contact rows, through a
 * LINQ to SQL data context, and picks one of several insert recipes by a term code. Each branch
 * that creates a patient calls BeginPatientSave, inserts and submits the patient row to get its
 * generated ID, queues child rows that point to that ID, submits again, and then calls
 * EndPatientSave to commit. Any exception in those branches ends in EndPatientSave without a
 * commit and a return of 0. The two private helpers share state only through the context's
 * Transaction and Connection, and they must be called as a pair with the values the first one
 * produced. If a transaction is already set on the context, the helpers leave it and the
 * connection to whoever set it.
 */
using System;
using System.Linq;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;
using System.Data.SqlClient;
using System.Data.Sql;

namespace ERAReader.DAL
{
   public partial class Patient : IPatient, IDisposable
    {
        /// <summary>
        /// Returns the new patient's ID on success. It returns 0 when the chosen branch throws, and
        /// also when pTerm matches none of the five codes, null included, because string equality
        /// with null is false and control falls through to the final return. Comparisons are exact
        /// and case-sensitive, so "sub" matches nothing. SUB and SUBINS make the new patient the
        /// holder of its own coverage. PAT and ELGPAT can attach the patient as a dependant of an
        /// existing subscriber. SUBINSUP adds coverage to a patient that already exists.
        /// </summary>
        public Decimal SavePatient(BO.Patient pPatient, string pTerm)
        {
            // Starts at 0 and is set only after the first submit, so a caller cannot tell an early
            // failure from a late one; both come back as 0.
            Decimal PatientID = 0;


            if (pTerm == "SUB")
            {
                // Declared outside the try so the catch can pass the same transaction and flag to
                // EndPatientSave. The transaction stays null if BeginPatientSave throws.
                System.Data.Common.DbTransaction PatientTransaction = null;
                // Passed by out, so it already reads true once BeginPatientSave has opened the
                // connection, even if that method throws afterwards.
                bool OpenedConnection = false;
                try
                {
                    // Must run before the first SubmitChanges so the patient insert and the later
                    // child inserts share one transaction.
                    PatientTransaction = BeginPatientSave(out OpenedConnection);
                    tbl_Patient ObjPatient = new tbl_Patient();
                    ObjPatient.N_Client_IDF = pPatient.ClientID;
                    ObjPatient.VC_Chart_Number = pPatient.ChartNumber;
                    ObjPatient.VC_First_Name = pPatient.FirstName;
                    ObjPatient.VC_Last_Name = pPatient.LastName;
                    ObjPatient.VC_Middle_Name = pPatient.MiddleName;
                    // A missing birth date leaves SDT_DOB at the new entity's default instead of
                    // writing a value.
                    if (pPatient.PatientDOB != null)
                        ObjPatient.SDT_DOB = pPatient.PatientDOB.Value;
                    ObjPatient.VC_Gender = pPatient.Gender;
                    // DateTime.Today stores the date at midnight with no time of day.
                    ObjPatient.SD_Created_ON = DateTime.Today;
                    ObjPatient.VC_Address_1 = pPatient.Address1;
                    ObjPatient.VC_Address_2 = pPatient.Address2;
                    ObjPatient.VC_Zip_Code = pPatient.ZipCode;
                    ObjPatient.VC_Country = pPatient.Country;
                    ObjPatient.VC_State = pPatient.State;
                    ObjPatient.VC_City = pPatient.City;
                    ObjPatient.VC_Phone1 = pPatient.Phone1;
                    ObjPatient.VC_Phone2 = pPatient.Phone2;
                    ObjPatient.VC_Fax = pPatient.Fax;
                    ObjPatient.VC_Email = pPatient.Email;
                    ObjPatient.VC_Type = pPatient.Type;
                    ObjPatient.VC_CreatedBy_IDF = pPatient.CreatedByID;
                    // Every branch that creates a patient writes it as not deleted and with
                    // B_Is_Ixtavio true.
                    ObjPatient.B_Is_Deleted = false;
                    ObjPatient.VC_SSNumber = pPatient.SSNumber;
                    ObjPatient.B_Is_Ixtavio = true;
                    ObjPatient.VC_ModifiedBy_IDF = pPatient.ModifiedByID;
                    ObjPatient.SkypeID = pPatient.SkypeID;
                    ObjPatient.VC_Coverage_Status = pPatient.CoverageStatus;

                    _dataContext.tbl_Patients.InsertOnSubmit(ObjPatient);
                    // This first submit is what fills in N_Patient_ID. Without it, PatientID would
                    // be read before the database has assigned a value. The patient row stays
                    // inside the save transaction, so it is rolled back if a later step throws and
                    // the method returns 0.
                    _dataContext.SubmitChanges();

                    PatientID = ObjPatient.N_Patient_ID;

                    // Coverage is created only when an insurance ID is given. The row is only
                    // queued here and goes to the database with the second SubmitChanges.
                    if (pPatient.InsuranceID != null)
                    {

                        tbl_Patient_Insurance_Info ObjPatientIns = new tbl_Patient_Insurance_Info();
                        ObjPatientIns.N_Insurance_IDF = pPatient.InsuranceID.Value;
                        // SUB fixes the type to "Primary" and points both owner and dependant at
                        // the new ID with relationship "SELF", so the patient holds its own
                        // policy. For example, if the insert produced ID 57, both N_Patient_IDF
                        // and N_Dependant_IDF become 57.
                        ObjPatientIns.VC_Insurance_Type = "Primary";
                        ObjPatientIns.N_Patient_IDF = PatientID;
                        ObjPatientIns.VC_Policy_Num = pPatient.PolicyNum;
                        ObjPatientIns.N_Dependant_IDF = PatientID;
                        ObjPatientIns.VC_DependantRelationship = "SELF";
                        ObjPatientIns.SDT_Modified_ON = DateTime.Now;
                        // Every coverage row this method creates gets case number 0.
                        ObjPatientIns.N_Case_Num = 0;
                        ObjPatientIns.VC_ModifiedBy_Id = pPatient.InsuranceModifiedById;

                        _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(ObjPatientIns);


                    }
                    // Only null is tested here, so an empty or blank EmergencyContact is still
                    // passed on as a phone value. PAT and ELGPAT also skip blank text.
                    if (pPatient.EmergencyContact != null)
                    {

                        // The contact text becomes the Phone of a new contact object, and no other
                        // contact field is set here.
                        BO.PatientEmergencyContact objPatientEmerg = new BO.PatientEmergencyContact();
                        objPatientEmerg.Phone = pPatient.EmergencyContact;
                        // Called with the ID from the first submit and before the final
                        // SubmitChanges. Any changes it queues on the shared context are sent by
                        // that submit, inside the same transaction.
                        SavePatientEmergencyContact(PatientID, objPatientEmerg);
                    }

                    // Sends the queued coverage row. If it throws, control goes to the catch and
                    // nothing is committed.
                    _dataContext.SubmitChanges();
                    // The commit happens only after both submits succeed. If Commit itself throws,
                    // the catch calls EndPatientSave again, which then finds no matching
                    // transaction and only closes the connection.
                    EndPatientSave(PatientTransaction, OpenedConnection, true);

                    return PatientID;
                }
                catch (Exception)
                {
                    // Runs for any exception in the try, including one from BeginPatientSave. With
                    // a null transaction it only closes a connection this call opened. The
                    // exception is swallowed, so the caller sees only the 0.
                    EndPatientSave(PatientTransaction, OpenedConnection, false);
                    return 0;
                }
            }
            else if (pTerm == "PAT")
            {
                System.Data.Common.DbTransaction PatientTransaction = null;
                bool OpenedConnection = false;
                try
                {
                    PatientTransaction = BeginPatientSave(out OpenedConnection);
                    tbl_Patient ObjPatient = new tbl_Patient();
                    ObjPatient.N_Client_IDF = pPatient.ClientID;
                    ObjPatient.VC_Chart_Number = pPatient.ChartNumber;
                    ObjPatient.VC_First_Name = pPatient.FirstName;
                    ObjPatient.VC_Last_Name = pPatient.LastName;
                    ObjPatient.VC_Middle_Name = pPatient.MiddleName;
                    if (pPatient.PatientDOB != null)
                        ObjPatient.SDT_DOB = pPatient.PatientDOB.Value;
                    // Unlike SUB, this recipe also records student status and school, the
                    // subscriber link, and race, ethnicity and language.
                    ObjPatient.VC_Student_Status = pPatient.StudentStatus;
                    ObjPatient.VC_School_Name = pPatient.SchoolName;
                    ObjPatient.VC_Gender = pPatient.Gender;
                    ObjPatient.SD_Created_ON = DateTime.Today;
                    ObjPatient.VC_Address_1 = pPatient.Address1;
                    ObjPatient.VC_Address_2 = pPatient.Address2;
                    ObjPatient.VC_Zip_Code = pPatient.ZipCode;
                    ObjPatient.VC_Country = pPatient.Country;
                    ObjPatient.VC_State = pPatient.State;
                    ObjPatient.VC_City = pPatient.City;
                    ObjPatient.VC_Phone1 = pPatient.Phone1;
                    ObjPatient.VC_Phone2 = pPatient.Phone2;
                    ObjPatient.VC_Fax = pPatient.Fax;
                    ObjPatient.VC_Email = pPatient.Email;
                    ObjPatient.VC_Type = pPatient.Type;
                    // N_Subscriber_ID links this patient to an existing subscriber patient. A null
                    // SubscriberID is what later sends coverage to the self-insured block.
                    ObjPatient.N_Subscriber_ID = pPatient.SubscriberID;
                    ObjPatient.VC_Subscriber_Relationship = pPatient.SubscriberRelationship;
                    ObjPatient.VC_CreatedBy_IDF = pPatient.CreatedByID;
                    ObjPatient.B_Is_Deleted = false;

                    // Each of these three IDs is written only when present. A null leaves the
                    // column at the entity default.
                    if (pPatient.RaceID != null)
                        ObjPatient.RaceID = pPatient.RaceID.Value;
                    if (pPatient.EthnicityID != null)
                        ObjPatient.EthnicityID = pPatient.EthnicityID.Value;
                    if (pPatient.LanguageID != null)
                        ObjPatient.LanguageID = pPatient.LanguageID.Value;

                    ObjPatient.B_Is_Ixtavio = true;
                    ObjPatient.VC_ModifiedBy_IDF = pPatient.ModifiedByID;
                    ObjPatient.VC_SSNumber = pPatient.SSNumber;
                    ObjPatient.SkypeID = pPatient.SkypeID;
                    ObjPatient.VC_Coverage_Status = pPatient.CoverageStatus;

                    _dataContext.tbl_Patients.InsertOnSubmit(ObjPatient);
                    _dataContext.SubmitChanges();

                    // Read after the first submit. Every child row below points to this value.
                    PatientID = ObjPatient.N_Patient_ID;

                    // An employer row is added only for a non-empty status. Null and "" both skip
                    // it, but whitespace does not.
                    if (string.IsNullOrEmpty(pPatient.EmploymentStatus) == false)
                    {
                        tbl_Patient_Employer_Detail ObjPED = new tbl_Patient_Employer_Detail();
                        ObjPED.N_Patient_IDF = PatientID;
                        ObjPED.VC_Emp_Status = pPatient.EmploymentStatus;
                        _dataContext.tbl_Patient_Employer_Details.InsertOnSubmit(ObjPED);
                    }


                    // With a subscriber, the coverage belongs to the subscriber and the new
                    // patient is the dependant. N_Patient_IDF holds SubscriberID and
                    // N_Dependant_IDF holds the new patient's ID.
                    if (pPatient.SubscriberID != null)
                    {
                        // A non-zero PatientInsuranceInfoID names an existing coverage row to copy
                        // plan details from. Zero means the row is built from the insurance ID
                        // passed in.
                        if (pPatient.PatientInsuranceInfoID != 0)
                        {
                            // The query runs when the foreach starts, under the context's
                            // transaction. One dependant row is queued for each row whose N_INS_ID
                            // matches. If none match, no coverage row is added and the save still
                            // succeeds.
                            IQueryable<tbl_Patient_Insurance_Info> selectit = _dataContext.tbl_Patient_Insurance_Infos.Where(f => f.N_INS_ID == pPatient.PatientInsuranceInfoID);
                            foreach (tbl_Patient_Insurance_Info objInfo in selectit)
                            {
                                tbl_Patient_Insurance_Info ObjPatientIns = new tbl_Patient_Insurance_Info();
                                // For example, subscriber 40 and new patient 57 give N_Patient_IDF
                                // 40 and N_Dependant_IDF 57. Insurer, group, plan and capitation
                                // are copied from the matched row.
                                ObjPatientIns.N_Dependant_IDF = ObjPatient.N_Patient_ID;
                                ObjPatientIns.N_Patient_IDF = pPatient.SubscriberID;
                                ObjPatientIns.N_Insurance_IDF = objInfo.N_Insurance_IDF;
                                ObjPatientIns.VC_DependantRelationship = pPatient.SubscriberRelationship;
                                // Type, policy number, subscriber chart number, name and dates
                                // come from pPatient, not from the copied row.
                                ObjPatientIns.VC_Insurance_Type = pPatient.InsuranceType;
                                ObjPatientIns.VC_Policy_Num = pPatient.PolicyNum;
                                ObjPatientIns.VC_Sub_Chart_Number = pPatient.SubScriberChartNumber;
                                ObjPatientIns.VC_PatientName = pPatient.SubscriberName;
                                ObjPatientIns.SDT_Effective_Date = pPatient.EffectiveDate;
                                ObjPatientIns.SDT_Termination_Date = pPatient.TerminationDate;
                                ObjPatientIns.VC_Capitated = objInfo.VC_Capitated;
                                ObjPatientIns.VC_Group_Name = objInfo.VC_Group_Name;
                                ObjPatientIns.VC_Group_Num = objInfo.VC_Group_Num;
                                ObjPatientIns.VC_Insurance_Plan_Type = objInfo.VC_Insurance_Plan_Type;
                                ObjPatientIns.VC_Plan_Num = objInfo.VC_Plan_Num;
                                ObjPatientIns.VC_PCP_During_Hours = objInfo.VC_PCP_During_Hours;
                                ObjPatientIns.N_Case_Num = objInfo.N_Case_Num;
                                // PAT and ELGPAT stamp coverage rows with DateTime.Today, a date
                                // at midnight. SUB, SUBINS and SUBINSUP use DateTime.Now.
                                ObjPatientIns.SDT_Modified_ON = DateTime.Today;
                                ObjPatientIns.N_Case_Num = 0;
                                ObjPatientIns.VC_ModifiedBy_Id = pPatient.InsuranceModifiedById;
                                _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(ObjPatientIns);
                            }
                        }
                        else
                        {
                            // With no row to copy and no insurance ID, the dependant gets no
                            // coverage row.
                            if (pPatient.InsuranceID != null)
                            {
                                tbl_Patient_Insurance_Info ObjPatientIns = new tbl_Patient_Insurance_Info();
                                ObjPatientIns.N_Dependant_IDF = ObjPatient.N_Patient_ID;
                                ObjPatientIns.N_Patient_IDF = pPatient.SubscriberID;
                                ObjPatientIns.N_Insurance_IDF = pPatient.InsuranceID.Value;
                                ObjPatientIns.VC_DependantRelationship = pPatient.SubscriberRelationship;
                                ObjPatientIns.VC_Insurance_Type = pPatient.InsuranceType;
                                ObjPatientIns.VC_Policy_Num = pPatient.PolicyNum;
                                ObjPatientIns.VC_Sub_Chart_Number = pPatient.SubScriberChartNumber;
                                ObjPatientIns.VC_PatientName = pPatient.SubscriberName;
                                ObjPatientIns.SDT_Effective_Date = pPatient.EffectiveDate;
                                ObjPatientIns.SDT_Termination_Date = pPatient.TerminationDate;
                                ObjPatientIns.SDT_Modified_ON = DateTime.Today;
                                ObjPatientIns.N_Case_Num = 0;
                                ObjPatientIns.VC_ModifiedBy_Id = pPatient.InsuranceModifiedById;
                                _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(ObjPatientIns);
                            }
                        }
                    }
                    // Handles only a patient with an insurance ID and no subscriber. When a
                    // subscriber is set, coverage was decided above, so these two blocks never
                    // both add a row.
                    if (pPatient.InsuranceID != null)
                    {
                        if (pPatient.SubscriberID == null)
                        {
                            tbl_Patient_Insurance_Info ObjPatientIns = new tbl_Patient_Insurance_Info();
                            ObjPatientIns.N_Insurance_IDF = pPatient.InsuranceID.Value;
                            ObjPatientIns.VC_Insurance_Type = pPatient.InsuranceType;
                            if (pPatient.SubscriberID != null)
                            {
                                ObjPatientIns.N_Patient_IDF = pPatient.SubscriberID;
                            }
                            else
                            {
                                // In this block the new patient owns the coverage itself.
                                ObjPatientIns.N_Patient_IDF = PatientID;
                            }
                            ObjPatientIns.VC_Policy_Num = pPatient.PolicyNum;
                            ObjPatientIns.VC_Sub_Chart_Number = pPatient.SubScriberChartNumber;
                            // Only the exact text "SELF" fills the dependant link with the new
                            // patient's ID. Any other value leaves N_Dependant_IDF and
                            // VC_DependantRelationship unset on this row.
                            if (pPatient.DependantRelationship == "SELF")
                            {
                                ObjPatientIns.N_Dependant_IDF = PatientID;
                                ObjPatientIns.VC_DependantRelationship = "SELF";
                            }
                            if (pPatient.SubscriberID != null)
                            {
                                ObjPatientIns.N_Dependant_IDF = PatientID;
                                ObjPatientIns.VC_PatientName = pPatient.SubscriberName;
                                ObjPatientIns.VC_DependantRelationship = pPatient.SubscriberRelationship;
                            }
                            ObjPatientIns.N_Case_Num = 0;
                            ObjPatientIns.VC_ModifiedBy_Id = pPatient.InsuranceModifiedById;
                            ObjPatientIns.SDT_Modified_ON = DateTime.Today;
                            ObjPatientIns.SDT_Effective_Date = pPatient.EffectiveDate;
                            ObjPatientIns.SDT_Termination_Date = pPatient.TerminationDate;

                            _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(ObjPatientIns);

                        }
                    }

                    // Null, empty and whitespace-only contacts are all skipped here.
                    if (pPatient.EmergencyContact != null && pPatient.EmergencyContact.Trim().Length > 0)
                    {
                        BO.PatientEmergencyContact objPatientEmerg = new BO.PatientEmergencyContact();
                        objPatientEmerg.Phone = pPatient.EmergencyContact;
                        SavePatientEmergencyContact(PatientID, objPatientEmerg);
                    }
                    // Submits the employer, coverage and emergency-contact rows together. A
                    // failure here rolls back the patient row from the first submit.
                    _dataContext.SubmitChanges();
                    // Commits only after the patient and all child rows have been submitted
                    // without error.
                    EndPatientSave(PatientTransaction, OpenedConnection, true);

                    return PatientID;
                }
                catch (Exception)
                {
                    // Any exception ends here, including a failed query in the copy loop, with no
                    // commit and a return of 0.
                    EndPatientSave(PatientTransaction, OpenedConnection, false);
                    return 0;
                }
            }
            else if (pTerm == "ELGPAT")
            {
                System.Data.Common.DbTransaction PatientTransaction = null;
                bool OpenedConnection = false;
                try
                {
                    PatientTransaction = BeginPatientSave(out OpenedConnection);
                    // The patient row is built exactly as in PAT. ELGPAT differs only in the
                    // eligibility fields it adds to each coverage row.
                    tbl_Patient ObjPatient = new tbl_Patient();
                    ObjPatient.N_Client_IDF = pPatient.ClientID;
                    ObjPatient.VC_Chart_Number = pPatient.ChartNumber;
                    ObjPatient.VC_First_Name = pPatient.FirstName;
                    ObjPatient.VC_Last_Name = pPatient.LastName;
                    ObjPatient.VC_Middle_Name = pPatient.MiddleName;
                    if (pPatient.PatientDOB != null)
                        ObjPatient.SDT_DOB = pPatient.PatientDOB.Value;
                    ObjPatient.VC_Student_Status = pPatient.StudentStatus;
                    ObjPatient.VC_School_Name = pPatient.SchoolName;
                    ObjPatient.VC_Gender = pPatient.Gender;
                    ObjPatient.SD_Created_ON = DateTime.Today;
                    ObjPatient.VC_Address_1 = pPatient.Address1;
                    ObjPatient.VC_Address_2 = pPatient.Address2;
                    ObjPatient.VC_Zip_Code = pPatient.ZipCode;
                    ObjPatient.VC_Country = pPatient.Country;
                    ObjPatient.VC_State = pPatient.State;
                    ObjPatient.VC_City = pPatient.City;
                    ObjPatient.VC_Phone1 = pPatient.Phone1;
                    ObjPatient.VC_Phone2 = pPatient.Phone2;
                    ObjPatient.VC_Fax = pPatient.Fax;
                    ObjPatient.VC_Email = pPatient.Email;
                    ObjPatient.VC_Type = pPatient.Type;
                    ObjPatient.N_Subscriber_ID = pPatient.SubscriberID;
                    ObjPatient.VC_Subscriber_Relationship = pPatient.SubscriberRelationship;
                    ObjPatient.VC_CreatedBy_IDF = pPatient.CreatedByID;
                    ObjPatient.B_Is_Deleted = false;

                    if (pPatient.RaceID != null)
                        ObjPatient.RaceID = pPatient.RaceID.Value;
                    if (pPatient.EthnicityID != null)
                        ObjPatient.EthnicityID = pPatient.EthnicityID.Value;
                    if (pPatient.LanguageID != null)
                        ObjPatient.LanguageID = pPatient.LanguageID.Value;

                    ObjPatient.B_Is_Ixtavio = true;
                    ObjPatient.VC_ModifiedBy_IDF = pPatient.ModifiedByID;
                    ObjPatient.VC_SSNumber = pPatient.SSNumber;
                    ObjPatient.SkypeID = pPatient.SkypeID;
                    ObjPatient.VC_Coverage_Status = pPatient.CoverageStatus;

                    _dataContext.tbl_Patients.InsertOnSubmit(ObjPatient);
                    _dataContext.SubmitChanges();

                    PatientID = ObjPatient.N_Patient_ID;

                    if (string.IsNullOrEmpty(pPatient.EmploymentStatus) == false)
                    {
                        tbl_Patient_Employer_Detail ObjPED = new tbl_Patient_Employer_Detail();
                        ObjPED.N_Patient_IDF = PatientID;
                        ObjPED.VC_Emp_Status = pPatient.EmploymentStatus;
                        _dataContext.tbl_Patient_Employer_Details.InsertOnSubmit(ObjPED);
                    }


                    if (pPatient.SubscriberID != null)
                    {
                        // Routing matches PAT: copy from an existing coverage row when its ID is
                        // non-zero, otherwise use the insurance ID passed in.
                        if (pPatient.PatientInsuranceInfoID != 0)
                        {
                            IQueryable<tbl_Patient_Insurance_Info> selectit = _dataContext.tbl_Patient_Insurance_Infos.Where(f => f.N_INS_ID == pPatient.PatientInsuranceInfoID);
                            foreach (tbl_Patient_Insurance_Info objInfo in selectit)
                            {
                                tbl_Patient_Insurance_Info ObjPatientIns = new tbl_Patient_Insurance_Info();
                                ObjPatientIns.N_Dependant_IDF = ObjPatient.N_Patient_ID;
                                ObjPatientIns.N_Patient_IDF = pPatient.SubscriberID;
                                ObjPatientIns.N_Insurance_IDF = objInfo.N_Insurance_IDF;
                                ObjPatientIns.VC_DependantRelationship = pPatient.SubscriberRelationship;
                                ObjPatientIns.VC_Insurance_Type = pPatient.InsuranceType;
                                ObjPatientIns.VC_Policy_Num = pPatient.PolicyNum;
                                ObjPatientIns.VC_Sub_Chart_Number = pPatient.SubScriberChartNumber;
                                ObjPatientIns.VC_PatientName = pPatient.SubscriberName;
                                ObjPatientIns.SDT_Effective_Date = pPatient.EffectiveDate;
                                ObjPatientIns.SDT_Termination_Date = pPatient.TerminationDate;
                                ObjPatientIns.VC_Capitated = objInfo.VC_Capitated;
                                ObjPatientIns.VC_Group_Name = objInfo.VC_Group_Name;
                                ObjPatientIns.VC_Group_Num = objInfo.VC_Group_Num;
                                ObjPatientIns.VC_Insurance_Plan_Type = objInfo.VC_Insurance_Plan_Type;
                                ObjPatientIns.VC_Plan_Num = objInfo.VC_Plan_Num;
                                ObjPatientIns.VC_PCP_During_Hours = objInfo.VC_PCP_During_Hours;
                                ObjPatientIns.N_Case_Num = objInfo.N_Case_Num;
                                ObjPatientIns.SDT_Modified_ON = DateTime.Today;
                                // Copay, deductible and coinsurance values are stored twice: as
                                // text through ToString in the VC_ columns, and as numbers in the
                                // N_ columns below.
                                ObjPatientIns.VC_PCP_During_Hours = pPatient.PCPCopay.ToString();
                                ObjPatientIns.VC_Specialist = pPatient.SpecCopay.ToString();
                                ObjPatientIns.VC_InNetwork_Annual_Deductible = pPatient.DeductibleAmt.ToString();
                                ObjPatientIns.VC_InNetwork = pPatient.CoInsurance.ToString();
                                ObjPatientIns.N_Case_Num = 0;
                                ObjPatientIns.VC_ModifiedBy_Id = pPatient.InsuranceModifiedById;
                                ObjPatientIns.N_PCP_Copay = pPatient.PCPCopay;
                                ObjPatientIns.N_Specialist_Copay = pPatient.SpecCopay;
                                ObjPatientIns.N_Total_Deductible = pPatient.DeductibleAmt;
                                // The remaining deductible is stored only as a number, with no
                                // text copy.
                                ObjPatientIns.N_Remaining_Deductible = pPatient.DeductibleRemaining;
                                ObjPatientIns.N_CoInsurance_Perc = pPatient.CoInsurance;
                                ObjPatientIns.VC_PCPName = pPatient.PCPName;
                                ObjPatientIns.SDT_EligibilityCheckDate = pPatient.EligblityCheckDate;
                                // The coverage is flagged inactive when the eligibility check
                                // failed. A bEligibiltyStatus of true gives B_InActive false, and
                                // false gives true.
                                ObjPatientIns.B_InActive = !pPatient.bEligibiltyStatus;
                                _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(ObjPatientIns);
                            }
                        }
                        else
                        {
                            // Without a source row, the dependant coverage takes its insurer from
                            // InsuranceID and gets the same eligibility values as the copy loop.
                            if (pPatient.InsuranceID != null)
                            {
                                tbl_Patient_Insurance_Info ObjPatientIns = new tbl_Patient_Insurance_Info();
                                ObjPatientIns.N_Dependant_IDF = ObjPatient.N_Patient_ID;
                                ObjPatientIns.N_Patient_IDF = pPatient.SubscriberID;
                                ObjPatientIns.N_Insurance_IDF = pPatient.InsuranceID.Value;
                                ObjPatientIns.VC_DependantRelationship = pPatient.SubscriberRelationship;
                                ObjPatientIns.VC_Insurance_Type = pPatient.InsuranceType;
                                ObjPatientIns.VC_Policy_Num = pPatient.PolicyNum;
                                ObjPatientIns.VC_Sub_Chart_Number = pPatient.SubScriberChartNumber;
                                ObjPatientIns.VC_PatientName = pPatient.SubscriberName;
                                ObjPatientIns.SDT_Effective_Date = pPatient.EffectiveDate;
                                ObjPatientIns.SDT_Termination_Date = pPatient.TerminationDate;
                                ObjPatientIns.VC_PCP_During_Hours = pPatient.PCPCopay.ToString();
                                ObjPatientIns.VC_Specialist = pPatient.SpecCopay.ToString();
                                ObjPatientIns.VC_InNetwork_Annual_Deductible = pPatient.DeductibleAmt.ToString();
                                ObjPatientIns.VC_InNetwork = pPatient.CoInsurance.ToString();
                                ObjPatientIns.SDT_Modified_ON = DateTime.Today;
                                ObjPatientIns.N_Case_Num = 0;
                                ObjPatientIns.VC_ModifiedBy_Id = pPatient.InsuranceModifiedById;
                                ObjPatientIns.N_PCP_Copay = pPatient.PCPCopay;
                                ObjPatientIns.N_Specialist_Copay = pPatient.SpecCopay;
                                ObjPatientIns.N_Total_Deductible = pPatient.DeductibleAmt;
                                ObjPatientIns.N_Remaining_Deductible = pPatient.DeductibleRemaining;
                                ObjPatientIns.N_CoInsurance_Perc = pPatient.CoInsurance;
                                ObjPatientIns.VC_PCPName = pPatient.PCPName;
                                ObjPatientIns.SDT_EligibilityCheckDate = pPatient.EligblityCheckDate;
                                ObjPatientIns.B_InActive = !pPatient.bEligibiltyStatus;
                                _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(ObjPatientIns);
                            }
                        }
                    }

                    // Self-insured coverage, built as in PAT plus the same eligibility fields used
                    // above.
                    if (pPatient.InsuranceID != null)
                    {
                        if (pPatient.SubscriberID == null)
                        {
                            tbl_Patient_Insurance_Info ObjPatientIns = new tbl_Patient_Insurance_Info();
                            ObjPatientIns.N_Insurance_IDF = pPatient.InsuranceID.Value;
                            ObjPatientIns.VC_Insurance_Type = pPatient.InsuranceType;
                            if (pPatient.SubscriberID != null)
                            {
                                ObjPatientIns.N_Patient_IDF = pPatient.SubscriberID;
                            }
                            else
                            {
                                ObjPatientIns.N_Patient_IDF = PatientID;
                            }
                            ObjPatientIns.VC_Policy_Num = pPatient.PolicyNum;
                            ObjPatientIns.VC_Sub_Chart_Number = pPatient.SubScriberChartNumber;
                            // As in PAT, only "SELF" fills the dependant link on this row.
                            if (pPatient.DependantRelationship == "SELF")
                            {
                                ObjPatientIns.N_Dependant_IDF = PatientID;
                                ObjPatientIns.VC_DependantRelationship = "SELF";
                            }
                            if (pPatient.SubscriberID != null)
                            {
                                ObjPatientIns.N_Dependant_IDF = PatientID;
                                ObjPatientIns.VC_PatientName = pPatient.SubscriberName;
                                ObjPatientIns.VC_DependantRelationship = pPatient.SubscriberRelationship;
                            }

                            ObjPatientIns.VC_PCP_During_Hours = pPatient.PCPCopay.ToString();
                            ObjPatientIns.VC_Specialist = pPatient.SpecCopay.ToString();
                            ObjPatientIns.VC_InNetwork_Annual_Deductible = pPatient.DeductibleAmt.ToString();
                            ObjPatientIns.VC_InNetwork = pPatient.CoInsurance.ToString();
                            ObjPatientIns.N_Case_Num = 0;
                            ObjPatientIns.VC_ModifiedBy_Id = pPatient.InsuranceModifiedById;
                            ObjPatientIns.SDT_Modified_ON = DateTime.Today;
                            ObjPatientIns.SDT_Effective_Date = pPatient.EffectiveDate;
                            ObjPatientIns.SDT_Termination_Date = pPatient.TerminationDate;
                            ObjPatientIns.N_PCP_Copay = pPatient.PCPCopay;
                            ObjPatientIns.N_Specialist_Copay = pPatient.SpecCopay;
                            ObjPatientIns.N_Total_Deductible = pPatient.DeductibleAmt;
                            ObjPatientIns.N_Remaining_Deductible = pPatient.DeductibleRemaining;
                            ObjPatientIns.N_CoInsurance_Perc = pPatient.CoInsurance;
                            ObjPatientIns.VC_PCPName = pPatient.PCPName;
                            ObjPatientIns.SDT_EligibilityCheckDate = pPatient.EligblityCheckDate;
                            ObjPatientIns.B_InActive = !pPatient.bEligibiltyStatus;

                            _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(ObjPatientIns);

                        }
                    }

                    // Blank contacts are skipped, as in PAT.
                    if (pPatient.EmergencyContact != null && pPatient.EmergencyContact.Trim().Length > 0)
                    {
                        BO.PatientEmergencyContact objPatientEmerg = new BO.PatientEmergencyContact();
                        objPatientEmerg.Phone = pPatient.EmergencyContact;
                        SavePatientEmergencyContact(PatientID, objPatientEmerg);
                    }
                    // One submit for all child rows. An exception returns 0 and rolls back the
                    // patient row.
                    _dataContext.SubmitChanges();
                    EndPatientSave(PatientTransaction, OpenedConnection, true);

                    return PatientID;
                }
                catch (Exception)
                {
                    // Same failure path as the other creating branches: no commit and a return of
                    // 0.
                    EndPatientSave(PatientTransaction, OpenedConnection, false);
                    return 0;
                }
            }
            else if (pTerm == "SUBINS")
            {
                System.Data.Common.DbTransaction PatientTransaction = null;
                bool OpenedConnection = false;
                try
                {
                    PatientTransaction = BeginPatientSave(out OpenedConnection);
                    // Builds the patient with the same fields as SUB, without the student,
                    // subscriber or demographic columns.
                    tbl_Patient ObjPatient = new tbl_Patient();
                    ObjPatient.N_Client_IDF = pPatient.ClientID;
                    ObjPatient.VC_Chart_Number = pPatient.ChartNumber;
                    ObjPatient.VC_First_Name = pPatient.FirstName;
                    ObjPatient.VC_Last_Name = pPatient.LastName;
                    ObjPatient.VC_Middle_Name = pPatient.MiddleName;
                    if (pPatient.PatientDOB != null)
                        ObjPatient.SDT_DOB = pPatient.PatientDOB.Value;
                    ObjPatient.VC_Gender = pPatient.Gender;
                    ObjPatient.SD_Created_ON = DateTime.Today;
                    ObjPatient.VC_Address_1 = pPatient.Address1;
                    ObjPatient.VC_Address_2 = pPatient.Address2;
                    ObjPatient.VC_Zip_Code = pPatient.ZipCode;
                    ObjPatient.VC_Country = pPatient.Country;
                    ObjPatient.VC_State = pPatient.State;
                    ObjPatient.VC_City = pPatient.City;
                    ObjPatient.VC_Phone1 = pPatient.Phone1;
                    ObjPatient.VC_Phone2 = pPatient.Phone2;
                    ObjPatient.VC_Fax = pPatient.Fax;
                    ObjPatient.VC_Email = pPatient.Email;
                    ObjPatient.VC_Type = pPatient.Type;
                    ObjPatient.VC_CreatedBy_IDF = pPatient.CreatedByID;
                    ObjPatient.B_Is_Deleted = false;
                    ObjPatient.VC_SSNumber = pPatient.SSNumber;
                    ObjPatient.B_Is_Ixtavio = true;
                    ObjPatient.VC_ModifiedBy_IDF = pPatient.ModifiedByID;
                    ObjPatient.SkypeID = pPatient.SkypeID;
                    // SUBINS always records the patient as "Insured", whatever
                    // pPatient.CoverageStatus holds.
                    ObjPatient.VC_Coverage_Status = "Insured";

                    _dataContext.tbl_Patients.InsertOnSubmit(ObjPatient);
                    _dataContext.SubmitChanges();

                    PatientID = ObjPatient.N_Patient_ID;

                    if (pPatient.InsuranceID != null)
                    {

                        tbl_Patient_Insurance_Info ObjPatientIns = new tbl_Patient_Insurance_Info();
                        ObjPatientIns.N_Insurance_IDF = pPatient.InsuranceID.Value;
                        // Unlike SUB, the insurance type comes from pPatient instead of the fixed
                        // "Primary". The row is still owned by the new patient with relationship
                        // "SELF".
                        ObjPatientIns.VC_Insurance_Type = pPatient.InsuranceType;
                        ObjPatientIns.N_Patient_IDF = PatientID;
                        ObjPatientIns.VC_Policy_Num = pPatient.PolicyNum;
                        ObjPatientIns.N_Dependant_IDF = PatientID;
                        ObjPatientIns.VC_DependantRelationship = "SELF";
                        ObjPatientIns.SDT_Modified_ON = DateTime.Now;
                        ObjPatientIns.N_Case_Num = 0;
                        ObjPatientIns.VC_ModifiedBy_Id = pPatient.InsuranceModifiedById;

                        _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(ObjPatientIns);


                    }
                    // Only null is tested, as in SUB.
                    if (pPatient.EmergencyContact != null)
                    {

                        BO.PatientEmergencyContact objPatientEmerg = new BO.PatientEmergencyContact();
                        objPatientEmerg.Phone = pPatient.EmergencyContact;
                        SavePatientEmergencyContact(PatientID, objPatientEmerg);
                    }

                    // Sends the coverage row and any emergency-contact changes. The commit follows
                    // only if this succeeds.
                    _dataContext.SubmitChanges();
                    EndPatientSave(PatientTransaction, OpenedConnection, true);
                    return PatientID;
                }
                catch (Exception)
                {
                    EndPatientSave(PatientTransaction, OpenedConnection, false);
                    return 0;
                }
            }
            else if (pTerm == "SUBINSUP")
            {
                // No patient is created and BeginPatientSave is not called. The single
                // SubmitChanges runs under any transaction already set on the context, or else
                // under LINQ to SQL's own transaction for that one submit.
                try
                {
                    if (pPatient.InsuranceID != null)
                    {

                        // Coverage is attached to the existing patient pPatient.ID as both owner
                        // and dependant, with relationship "SELF" and type "Primary".
                        tbl_Patient_Insurance_Info ObjPatientIns = new tbl_Patient_Insurance_Info();
                        ObjPatientIns.N_Insurance_IDF = pPatient.InsuranceID.Value;
                        ObjPatientIns.VC_Insurance_Type = "Primary";
                        ObjPatientIns.N_Patient_IDF = pPatient.ID;
                        ObjPatientIns.VC_Policy_Num = pPatient.PolicyNum;
                        ObjPatientIns.N_Dependant_IDF = pPatient.ID;
                        ObjPatientIns.VC_DependantRelationship = "SELF";
                        ObjPatientIns.SDT_Modified_ON = DateTime.Now;
                        ObjPatientIns.N_Case_Num = 0;
                        ObjPatientIns.VC_ModifiedBy_Id = pPatient.InsuranceModifiedById;

                        _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(ObjPatientIns);


                    }
                    
                    // Runs even when no insurance ID was given. In that case it sends whatever
                    // other changes are pending on the shared context.
                    _dataContext.SubmitChanges();
                }
                catch (Exception)
                {
                    // Returns 0 without touching any connection or transaction.
                    return 0;
                }
            }
            
            // Reached only by SUBINSUP and by unmatched codes. The other branches return inside
            // their try or catch.
            return PatientID;
        }

        // Starts one transaction for a patient and its child rows. A transaction already set on
        // the context is used as is, and null is returned.
        private System.Data.Common.DbTransaction BeginPatientSave(out bool pOpened)
        {
            // Set first so that every return path, including the early one, gives the caller a
            // defined value.
            pOpened = false;
            // When an outer transaction owns the commit, null is returned and pOpened stays false.
            // The matching EndPatientSave then neither commits nor closes, so this save's changes
            // succeed or fail with the outer work.
            if (_dataContext.Transaction != null)
                return null;
            // A connection the caller already opened is left open. Only a connection opened here
            // is marked for closing.
            if (_dataContext.Connection.State != System.Data.ConnectionState.Open)
            {
                _dataContext.Connection.Open();
                pOpened = true;
            }
            // Setting the context's Transaction makes later SubmitChanges calls and queries on
            // this context run inside it. If BeginTransaction throws, pOpened is already true, so
            // the caller's catch still closes the connection.
            _dataContext.Transaction = _dataContext.Connection.BeginTransaction();
            return _dataContext.Transaction;
        }

        // Commits or rolls back the transaction from BeginPatientSave and closes the connection
        // if it was opened there.
        private void EndPatientSave(System.Data.Common.DbTransaction pTransaction, bool pOpened, bool pCommit)
        {
            // Acts only on the transaction this save began and that is still current. A null from
            // BeginPatientSave, or a transaction that has since been replaced on the context, is
            // left alone.
            if (pTransaction != null && _dataContext.Transaction == pTransaction)
            {
                // Cleared before the commit, so a second call after a failed Commit fails the
                // check above and does not touch the disposed transaction again. This also frees
                // the context for later saves.
                _dataContext.Transaction = null;
                try
                {
                    // With pCommit false there is no explicit Rollback. Disposing an uncommitted
                    // transaction rolls it back.
                    if (pCommit)
                        pTransaction.Commit();
                }
                finally
                {
                    // Runs whether Commit succeeds or throws. A Commit exception still reaches the
                    // caller after disposal, and the connection is then left for the caller's
                    // second call to close.
                    pTransaction.Dispose();
                }
            }
            // Closes only a connection that BeginPatientSave opened. This holds even when no
            // transaction was started, for example when BeginTransaction failed after the open.
            if (pOpened)
                _dataContext.Connection.Close();
        }
    }
}
