/*
 * Builds ERAReader.BO.Patient objects from LINQ to SQL tables for patients, their insurance
 * policies, the insurance recorded on appointments, appointments and image attachments. Each
 * ToModel overload filters and joins either through a DBDataContext or through IQueryables the
 * caller supplies. It then projects only the Patient fields that its caller needs and returns a
 * single object or null, a list, or a yes/no existence check. Two private helpers hold the shared
 * mappings: Demographics copies a full patient row, and Policy turns a policy row plus its
 * dependant into a Patient. The view-based coverage overload builds on the ordered policy list and
 * can then copy the subscriber's demographics over the result. Every query runs inside the method
 * that builds it, when ToList, FirstOrDefault or Count is called, so the context only has to stay
 * usable for the length of the call.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.DAL.DataAccess;
using ERAReader.BO;
namespace ERAReader.DAL.Converters
{
    using Patient = global::ERAReader.BO.Patient;
    /// <summary>
    /// Static converters only; overloads are told apart purely by their parameter lists, so a new
    /// overload must not reuse an existing signature.
    /// </summary>
    public class PatientConverter
    {
        /// <summary>
        /// Looks up the attachment path of the given file type for one patient; only
        /// InsuranceImagePath is set on the result, and the last parameter is not read.
        /// </summary>
        internal static Patient ToModel(DBDataContext _dataContext, decimal pPatientID, string pImageType, string temp)
        {
            // No ordering is applied, so when several attachments of the type exist, the one
            // returned is whichever row the database yields first.
            var query = from pia in _dataContext.tbl_Patient_Image_Attachments
                        where pia.N_Patient_IDF.Equals(pPatientID) && pia.VC_File_Type.Equals(pImageType)
                        select new Patient
                        {
                            InsuranceImagePath = pia.VC_Attachment_File_Path
                        };


            // All matching rows are loaded before the first is taken; an empty result gives null.
            return query.ToList().FirstOrDefault();
        }

        /// <summary>
        /// Maps the rows of an already built patient query to trimmed summary records, for callers
        /// that apply their own filters first.
        /// </summary>
        internal static List<Patient> ToModel(IQueryable<tbl_Patient> pPatient)
        {

            // The inactive filter is added here on top of whatever the caller filtered, so
            // inactive patients never come back from this overload. Names and email are
            // upper-cased, while phone and chart number are only trimmed.
            var query = from p in pPatient
                        where p.B_Is_InActive == false
                        select new Patient
                        {
                            ID = p.N_Patient_ID,
                            ClientID = p.N_Client_IDF,
                            FirstName = p.VC_First_Name.Trim().ToUpper(),
                            LastName = p.VC_Last_Name.Trim().ToUpper(),
                            Email = p.VC_Email.Trim().ToUpper(),
                            Phone1 = p.VC_Phone1.Trim(),
                            PatientDOB = p.SDT_DOB,
                            ChartNumber = p.VC_Chart_Number.Trim(),
                        };
            return query.ToList();
        }


        /// <summary>
        /// Finds the subscribers whose policies cover this patient as a dependant; the result
        /// carries only the subscriber ID, name and relationship.
        /// </summary>
        internal static IList<Patient> ToModel(IQueryable<tbl_Patient_Insurance_Info> pPatientInsuranceInfo, IQueryable<tbl_Patient> pPatient, decimal pPatientID)
        {
            // Both the policy row and the subscriber's patient row must be active and undeleted.
            // Rows where dependant and subscriber are the same person are excluded, so a patient's
            // own policies never list themselves.
            var query = from p in pPatientInsuranceInfo
                        join c in pPatient on p.N_Patient_IDF equals c.N_Patient_ID
                        where p.N_Dependant_IDF.Equals(pPatientID) && p.N_Dependant_IDF != p.N_Patient_IDF && p.B_Is_Deleted == false && p.B_InActive == false && c.B_Is_Deleted == false && c.B_Is_InActive == false
                        group p by new { p.N_Patient_IDF, p.VC_PatientName, p.VC_DependantRelationship } into g
                        orderby g.Max(x => x.SDT_Modified_ON) descending
                        select new Patient
                        {
                            SubscriberID = g.Key.N_Patient_IDF,
                            DependantName = g.Key.VC_PatientName,
                            DependantRelationship = g.Key.VC_DependantRelationship
                        };

            // Grouping runs before Take, so the same subscriber, name and relationship appearing
            // on several rows counts once; at most two people are returned, most recently modified
            // first.
            return query.Take(2).ToList();
        }

        /// <summary>
        /// Existence check for an active policy with this exact subscriber, insurance, policy
        /// number, client and dependant. The client is taken from the subscriber's patient row
        /// through the join.
        /// </summary>
        internal static bool ToModel(DBDataContext _dataContext, decimal pPatientID, decimal pInsuranceID, string pPolicy, decimal pClientID, decimal pDependantID)
        {
            var query = from p in _dataContext.tbl_Patient_Insurance_Infos
                        join c in _dataContext.tbl_Patients on p.N_Patient_IDF equals c.N_Patient_ID
                        where p.N_Patient_IDF.Equals(pPatientID) && p.N_Insurance_IDF.Equals(pInsuranceID) && p.VC_Policy_Num.Equals(pPolicy) && c.N_Client_IDF.Equals(pClientID) && p.N_Dependant_IDF.Equals(pDependantID) && p.B_Is_Deleted == false && p.B_InActive == false && c.B_Is_Deleted == false && c.B_Is_InActive == false
                        select p;

            // Count is executed in the database, and any non-zero count means a match exists.
            if (query.Count() > 0) { return true; } else { return false; }
        }

        /// <summary>
        /// Demographics of the patient of this client (GetPatient); null when none matches.
        /// </summary>
        internal static Patient ToModel(DBDataContext _dataContext, string pClientID, decimal pPatientID)
        {
            // Convert.ToDecimal throws FormatException when the client ID is not numeric. Unlike
            // the chart-number lookup below, deleted patients are not filtered out here.
            decimal clientID = Convert.ToDecimal(pClientID);
            // The filter is built here and Demographics executes it, so only the first matching
            // row is read.
            return Demographics(_dataContext.tbl_Patients.Where(p => p.N_Client_IDF.Equals(clientID) && p.N_Patient_ID.Equals(pPatientID)));
        }

        /// <summary>
        /// Demographics of the undeleted patient of this client holding the chart number.
        /// </summary>
        internal static Patient ToModel(DBDataContext _dataContext, string pClientID, string pChartNumber)
        {
            // Same parsing as above; the extra condition B_Is_Deleted != true also keeps rows
            // whose deleted flag is not set to true.
            decimal clientID = Convert.ToDecimal(pClientID);
            // A chart number is matched exactly, without trimming or changing case.
            return Demographics(_dataContext.tbl_Patients.Where(p => p.N_Client_IDF.Equals(clientID) && p.VC_Chart_Number.Equals(pChartNumber) && p.B_Is_Deleted != true));
        }

        /// <summary>
        /// The patient as seen at the latest appointment with the provider: PCP name from that
        /// appointment, balances from the patient. Null when they have no appointment together.
        /// </summary>
        internal static Patient ToModel(DBDataContext _dataContext, decimal pProviderID, decimal pPatientID)
        {
            // The join to tbl_Patients requires the appointment's patient to exist in the patient
            // table as well.
            var query = from a in _dataContext.tbl_HH_Appointments
                        join p in _dataContext.tbl_Patients on a.PatientID equals p.N_Patient_ID
                        where a.ProviderID.Equals(pProviderID) && a.PatientID.Equals(pPatientID)
                        orderby a.StartDateTime descending
                        select new Patient
                        {
                            // Balances come from the patient row and the PCP name from the
                            // appointment. Names and chart number are returned untrimmed, unlike
                            // the summary overload.
                            ID = p.N_Patient_ID,
                            ClientID = p.N_Client_IDF,
                            FirstName = p.VC_First_Name,
                            LastName = p.VC_Last_Name,
                            ChartNumber = p.VC_Chart_Number,
                            PatientDOB = p.SDT_DOB,
                            PCPName = a.PCPName,
                            CoPayBalance = p.CoPayBalance,
                            OtherBalance = p.OtherBalance
                        };
            // Because of the descending start time, FirstOrDefault picks the latest appointment.
            // It is null when the provider and patient share none.
            return query.FirstOrDefault();
        }

        /// <summary>
        /// The insurance of the given type recorded on the appointment.
        /// </summary>
        internal static Patient ToModel(DBDataContext _dataContext, decimal pPatientID, string pInsuranceType, decimal pAppointmentID)
        {
            // Delegates with priorDate false, which means the appointment ID selects the recorded
            // insurance directly.
            return ToModel(_dataContext, pPatientID, pInsuranceType, pAppointmentID, false);
        }

        /// <summary>
        /// As above; with priorDate, the one recorded on the patient's latest appointment that
        /// starts before this appointment. Null when none was recorded.
        /// </summary>
        internal static Patient ToModel(DBDataContext _dataContext, decimal pPatientID, string pInsuranceType, decimal pAppointmentID, bool priorDate)
        {
            // Appointment insurance rows are joined to their appointments so that the appointment
            // start times are available for filtering and ordering.
            var query = from ai in _dataContext.tbl_Appointments_Patient_Insurance_Infos
                        join a in _dataContext.tbl_HH_Appointments on ai.N_Appt_IDF equals a.AppointmentID
                        where ai.N_Patient_IDF.Equals(pPatientID) && ai.VC_Patient_Ins_Type.Equals(pInsuranceType)
                        select new { ai, a };
            // The two branches choose how the appointment ID is used: as a time limit (prior) or
            // as the exact appointment.
            if (priorDate)
            {
                // Reads only the start time of the given appointment. If that appointment is not
                // found, start is null and the < comparison matches no row, so the method returns
                // null.
                DateTime? start = _dataContext.tbl_HH_Appointments.Where(a => a.AppointmentID.Equals(pAppointmentID)).Select(a => a.StartDateTime).FirstOrDefault();
                // The strict < excludes the given appointment itself and any other appointment
                // that starts at the same moment.
                query = query.Where(x => x.a.StartDateTime < start);
            }
            else
            {
                // Without priorDate, ordering only matters if the appointment holds several rows
                // of the same insurance type, and then the first row is taken.
                query = query.Where(x => x.ai.N_Appt_IDF.Equals(pAppointmentID));
            }
            // The newest qualifying appointment wins. The patient details come from the copy
            // stored on the appointment insurance row, not from the current patient row.
            return query.OrderByDescending(x => x.a.StartDateTime).Select(x => new Patient
                        {
                            ID = x.ai.N_Patient_IDF,
                            FirstName = x.ai.VC_Patient_FN,
                            LastName = x.ai.VC_Patient_LN,
                            ChartNumber = x.ai.VC_Patient_ChartNum,
                            InsuranceID = x.ai.N_Ins_IDF,
                            InsuranceType = x.ai.VC_Patient_Ins_Type,
                            PolicyNum = x.ai.VC_Patient_Ins_Policy_Num,
                            GroupNum = x.ai.VC_Ins_Group_Num
                        }).FirstOrDefault();
        }

        /// <summary>
        /// "" gives the patient's current coverage (primary first, else the newest active policy);
        /// "Demographics" gives the subscriber of that policy with the policy details. Null when
        /// the patient has no active policy.
        /// </summary>
        internal static Patient ToModel(IQueryable<tbl_Patient_Insurance_Info> pPatientInsuranceInfo, IQueryable<tbl_Insurance> pInsurance, IQueryable<tbl_Patient> pPatient, IQueryable<tbl_In_Client> pClient, IQueryable<tbl_Insurance_EDI> pInsuranceEDI, decimal pPatientID, string pView)
        {
            // Coverage is the first entry of the ordered policy list, so a PRIMARY policy wins.
            // Failing that comes SECONDARY, then TERTIARY, then other types, and within one type
            // the highest N_INS_ID.
            Patient coverage = ToModel(pPatientInsuranceInfo, pInsurance, pPatient, pClient, pInsuranceEDI, pPatientID).FirstOrDefault();
            // Any view other than the exact, case-sensitive "Demographics" returns the coverage
            // unchanged.
            if (coverage == null || pView != "Demographics")
            {
                return coverage;
            }
            // The subscriber is looked up without a deleted or inactive filter. When no row is
            // found, the coverage keeps the dependant's own name and address that Policy set.
            Patient subscriber = Demographics(pPatient.Where(p => p.N_Patient_ID.Equals(coverage.SubscriberID)));
            if (subscriber != null)
            {
                // Only identity and address fields are overwritten, while the policy fields and ID
                // stay those of the dependant's policy. For example, for a child covered by a
                // parent's plan, the result shows the parent's name and address along with the
                // child's policy details.
                coverage.FirstName = subscriber.FirstName;
                coverage.LastName = subscriber.LastName;
                coverage.MiddleName = subscriber.MiddleName;
                coverage.ChartNumber = subscriber.ChartNumber;
                coverage.PatientDOB = subscriber.PatientDOB;
                coverage.Gender = subscriber.Gender;
                coverage.Address1 = subscriber.Address1;
                coverage.Address2 = subscriber.Address2;
                coverage.City = subscriber.City;
                coverage.State = subscriber.State;
                coverage.ZipCode = subscriber.ZipCode;
                coverage.Phone1 = subscriber.Phone1;
            }
            return coverage;
        }

        /// <summary>
        /// Every active, undeleted policy of the patient (as dependant) with a known insurance:
        /// primary, secondary, tertiary, then others, newest first within a type.
        /// </summary>
        internal static IList<Patient> ToModel(IQueryable<tbl_Patient_Insurance_Info> pPatientInsuranceInfo, IQueryable<tbl_Insurance> pInsurance, IQueryable<tbl_Patient> pPatient, IQueryable<tbl_In_Client> pClient, IQueryable<tbl_Insurance_EDI> pInsuranceEDI, decimal pPatientID)
        {
            // The join to pInsurance drops policies whose insurance ID is missing from the
            // insurance table. pClient and pInsuranceEDI are accepted but not used in this query.
            var query = from pi in pPatientInsuranceInfo
                        join i in pInsurance on pi.N_Insurance_IDF equals i.N_Insurance_ID
                        join p in pPatient on pi.N_Dependant_IDF equals p.N_Patient_ID
                        where pi.N_Dependant_IDF.Equals(pPatientID) && pi.B_Is_Deleted == false && pi.B_InActive == false
                        select new { pi, p };
            // The array position gives the sort rank: PRIMARY is 0, SECONDARY 1 and TERTIARY 2.
            string[] order = { "PRIMARY", "SECONDARY", "TERTIARY" };
            // The rows are loaded before sorting because a statement-bodied lambda cannot become
            // an expression tree. For example, "Secondary" becomes "SECONDARY" and ranks 1, while
            // "Vision" or a null type is not found, gets rank 3 and sorts after tertiary.
            return query.ToList()
                        .OrderBy(x => { int n = Array.IndexOf(order, (x.pi.VC_Insurance_Type ?? "").ToUpper()); return n < 0 ? order.Length : n; })
                        .ThenByDescending(x => x.pi.N_INS_ID)
                        .Select(x => Policy(x.pi, x.p)).ToList();
        }

        /// <summary>
        /// The coverage recorded on the appointment (primary first); the patient's own birth date
        /// and client are added. Null when nothing was recorded.
        /// </summary>
        internal static Patient ToModel(IQueryable<tbl_Appointments_Patient_Insurance_Info> pAppointmentInsuranceInfo, IQueryable<tbl_Insurance> pInsurance, IQueryable<tbl_Patient> pPatient, IQueryable<tbl_In_Client> pClient, IQueryable<tbl_Insurance_EDI> pInsuranceEDI, decimal pPatientID, decimal pAppointmentID)
        {
            // Reads the appointment's stored insurance rows in insertion order of N_API_ID. Rows
            // whose insurance is not in the insurance table, or whose patient is not in the
            // patient table, drop out through the joins.
            var query = from ai in pAppointmentInsuranceInfo
                        join i in pInsurance on ai.N_Ins_IDF equals i.N_Insurance_ID
                        join p in pPatient on ai.N_Patient_IDF equals p.N_Patient_ID
                        where ai.N_Patient_IDF.Equals(pPatientID) && ai.N_Appt_IDF.Equals(pAppointmentID)
                        orderby ai.N_API_ID
                        select new Patient
                        {
                            // Name and chart number come from the appointment copy, while the
                            // birth date and client come from the current patient row.
                            ID = ai.N_Patient_IDF,
                            ClientID = p.N_Client_IDF,
                            FirstName = ai.VC_Patient_FN,
                            LastName = ai.VC_Patient_LN,
                            ChartNumber = ai.VC_Patient_ChartNum,
                            PatientDOB = p.SDT_DOB,
                            InsuranceID = ai.N_Ins_IDF,
                            InsuranceType = ai.VC_Patient_Ins_Type,
                            PolicyNum = ai.VC_Patient_Ins_Policy_Num,
                            GroupNum = ai.VC_Ins_Group_Num
                        };
            // The rows are loaded so that the primary check below can use a case-insensitive
            // comparison in memory.
            List<Patient> recorded = query.ToList();
            // A row whose type upper-cases to PRIMARY wins; otherwise the lowest N_API_ID row is
            // returned, and an empty list gives null.
            return recorded.FirstOrDefault(x => (x.InsuranceType ?? "").ToUpper() == "PRIMARY") ?? recorded.FirstOrDefault();
        }

        /// <summary>
        /// Executes the given patient query and maps its first row to a full demographic record, or
        /// returns null. No ordering is applied, so callers pass filters expected to match one
        /// patient.
        /// </summary>
        private static Patient Demographics(IQueryable<tbl_Patient> pPatient)
        {
            return pPatient.Select(p => new Patient
                        {
                            ID = p.N_Patient_ID,
                            ClientID = p.N_Client_IDF,
                            ChartNumber = p.VC_Chart_Number,
                            FirstName = p.VC_First_Name,
                            LastName = p.VC_Last_Name,
                            MiddleName = p.VC_Middle_Name,
                            Gender = p.VC_Gender,
                            PatientDOB = p.SDT_DOB,
                            SSNumber = p.VC_SSNumber,
                            MaritalStatus = p.VC_Marital_Status,
                            StudentStatus = p.VC_Student_Status,
                            SchoolName = p.VC_School_Name,
                            Address1 = p.VC_Address_1,
                            Address2 = p.VC_Address_2,
                            City = p.VC_City,
                            State = p.VC_State,
                            Country = p.VC_Country,
                            ZipCode = p.VC_Zip_Code,
                            Phone1 = p.VC_Phone1,
                            Phone2 = p.VC_Phone2,
                            Fax = p.VC_Fax,
                            Email = p.VC_Email,
                            SkypeID = p.SkypeID,
                            Type = p.VC_Type,
                            CoverageStatus = p.VC_Coverage_Status,
                            RaceID = p.RaceID,
                            EthnicityID = p.EthnicityID,
                            LanguageID = p.LanguageID,
                            SignatureDate = p.SDT_Signature_Date,
                            SubscriberID = p.N_Subscriber_ID,
                            SubscriberRelationship = p.VC_Subscriber_Relationship,
                            CoPayBalance = p.CoPayBalance,
                            OtherBalance = p.OtherBalance,
                            CreatedByID = p.VC_CreatedBy_IDF,
                            ModifiedByID = p.VC_ModifiedBy_IDF,
                            ModifiedON = p.SDT_Modified_ON,
                            PCPName = p.VC_PCPName
                        }).FirstOrDefault();
        }

        // The reverse of how Patient.SavePatient stores a policy row.
        private static Patient Policy(tbl_Patient_Insurance_Info pi, tbl_Patient p)
        {
            // Patient fields describe the dependant, while the policy's N_Patient_IDF becomes the
            // SubscriberID. The stored policy row ID is kept as PatientInsuranceInfoID.
            return new Patient
            {
                ID = p.N_Patient_ID,
                ClientID = p.N_Client_IDF,
                ChartNumber = p.VC_Chart_Number,
                FirstName = p.VC_First_Name,
                LastName = p.VC_Last_Name,
                MiddleName = p.VC_Middle_Name,
                PatientDOB = p.SDT_DOB,
                PatientInsuranceInfoID = pi.N_INS_ID,
                DependantID = pi.N_Dependant_IDF,
                SubscriberID = pi.N_Patient_IDF,
                SubscriberName = pi.VC_PatientName,
                SubscriberRelationship = pi.VC_DependantRelationship,
                SubScriberChartNumber = pi.VC_Sub_Chart_Number,
                InsuranceID = pi.N_Insurance_IDF,
                InsuranceType = pi.VC_Insurance_Type,
                PolicyNum = pi.VC_Policy_Num,
                GroupNum = pi.VC_Group_Num,
                EffectiveDate = pi.SDT_Effective_Date,
                TerminationDate = pi.SDT_Termination_Date,
                Capitated = pi.VC_Capitated,
                PCPName = pi.VC_PCPName,
                PCPDuringHours = pi.VC_PCP_During_Hours,
                PCPCopay = pi.N_PCP_Copay,
                SpecCopay = pi.N_Specialist_Copay,
                DeductibleAmt = pi.N_Total_Deductible,
                DeductibleRemaining = pi.N_Remaining_Deductible,
                CoInsurance = pi.N_CoInsurance_Perc,
                EligblityCheckDate = pi.SDT_EligibilityCheckDate,
                bEligibiltyStatus = !pi.B_InActive,
                InsuranceModifiedById = pi.VC_ModifiedBy_Id,
                ModifiedON = pi.SDT_Modified_ON
            };
        }

    }
}
