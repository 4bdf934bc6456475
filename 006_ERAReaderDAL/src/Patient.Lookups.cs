/*
 * Looks up patient records through the shared _dataContext: a patient's stored card, a patient
 * matched by insurance, policy number and birth date, whether a chart number is in use, emergency
 * contacts, and same-name patients for a client. Every method builds a query over the context's
 * tables and materializes it before returning. SamePatients is the common filter behind the three
 * name lookups, which narrow it further by address and convert the rows with PatientConverter.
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
        #region Methods
        #region Public Methods
        public BO.PatientCreditCardDetail GetCreditCard(decimal Id)
        {
            // The filter compares the patient ID column with Id. All matching cards are loaded,
            // and with no ordering the first row returned is whichever the database yields first.
            var cardDetail = _dataContext.tbl_Patient_Credit_Card_Details.Where(c => c.N_Patient_ID.Equals(Id)).Select(c => new BO.PatientCreditCardDetail() 
            { 
                Id = c.Id, 
                PatientID = c.N_Patient_ID,
                CardCategory = c.CardCategory, 
                CC_Number = c.CC_Number, 
                ExpiryMonth = c.ExpiryMonth, 
                ExpiryYear = c.ExpiryYear, 
                NameOnCard = c.NameOnCard}).ToList();
            // Null when the patient has no card on file.
            return  cardDetail.FirstOrDefault();
        }


        public BO.Patient GetPatientInformation(string pInsurance, string pPolicyNumber, DateTime pDob) 
        {
            // FirstOrDefault gives null when no company has exactly this name, and the query below
            // reads its N_Insurance_ID.
            var insurance = _dataContext.tbl_Insurances.Where(p => p.VC_Insurance_Company_Name.Equals(pInsurance)).ToList().FirstOrDefault();
            try
            {
                // Only active, non-deleted policies count. Distinct keeps a patient with several
                // matching policy rows from being joined more than once.
                var patientIDs = _dataContext.tbl_Patient_Insurance_Infos.Where(pins => pins.VC_Policy_Num.Equals(pPolicyNumber) && pins.N_Insurance_IDF.Equals(insurance.N_Insurance_ID) && pins.B_InActive == false && pins.B_Is_Deleted == false).Select(pins=>pins.N_Patient_IDF).Distinct();

                // The join unwraps the nullable patient reference with Value and keeps only
                // patients born on pDob. Only the first and last names are filled in on the
                // result.
                var patient = _dataContext.tbl_Patients.Join(patientIDs, 
                                                                p=>p.N_Patient_ID, 
                                                                pi=>pi.Value, 
                                                                (p,pi)=> new {p,pi})
                                                        .Where(h=>h.p.SDT_DOB.Equals(pDob))
                                                        .Select(h=>new BO.Patient()
                                                        {
                                                             LastName = h.p.VC_Last_Name,
                                                             FirstName = h.p.VC_First_Name
                                                        });

                // Null when no patient matches.
                return patient.ToList().FirstOrDefault();    
            }
            catch
            {
                // Reached whenever the attempt above throws. The search is rerun on policy number
                // and birth date alone, so a patient under any insurance company can match.
                var patientIDs = _dataContext.tbl_Patient_Insurance_Infos.Where(pins => pins.VC_Policy_Num.Equals(pPolicyNumber)  && pins.B_InActive == false && pins.B_Is_Deleted == false).Select(pins => pins.N_Patient_IDF).Distinct();

                var patient = _dataContext.tbl_Patients.Join(patientIDs,
                                                                p => p.N_Patient_ID,
                                                                pi => pi.Value,
                                                                (p, pi) => new { p, pi })
                                                        .Where(h => h.p.SDT_DOB.Equals(pDob))
                                                        .Select(h => new BO.Patient()
                                                        {
                                                            LastName = h.p.VC_Last_Name,
                                                            FirstName = h.p.VC_First_Name
                                                        });

                return patient.ToList().FirstOrDefault();
            }
        }

        public bool IsChartNumberExist(string pChartNumber, decimal pclientId)
        {
            // Deleted patients are not filtered out, so a chart number held by a deleted patient
            // still counts as taken for the client.
            var patients = _dataContext.tbl_Patients.Where(p => p.VC_Chart_Number.Equals(pChartNumber) && p.N_Client_IDF.Equals(pclientId));
            // Count is sent as a query, so no patient rows are loaded just to test for a match.
            if (patients.Count() > 0)
            {
                return true;
            } 
            else
            {
                return false ;
            }            
        }

        public IList<BO.PatientEmergencyContact> GetPatientEmergencyContacts(decimal pPatientID)
        {                            
            // Sorted by contact ID descending, so the highest ID comes first. The result is an
            // empty list when the patient has no contacts.
            var pec = _dataContext.tbl_Patient_Emergency_Contact_Persons.Where(a=>a.N_Patient_IDF.Equals(pPatientID))
                                                    .Select(a=> new  BO.PatientEmergencyContact { ID = a.N_EMG_ID, 
                                                                                                  FirstName = a.VC_First_Name, 
                                                                                                  LastName = a.VC_Last_Name,
                                                                                                  Phone = a.VC_Phone1,
                                                                                                  PhoneType = a.VC_Phone_Type1 }) .OrderByDescending(p=>p.ID);
            return pec.ToList();
        }

        /// <summary>
        /// Active patients of the client with the same last name, first name and birth date,
        /// leaving out the patient PID (0 leaves out none).
        /// </summary>
        public IList<BO.Patient> GetPatientInformationByName(decimal pClientID, string pLastName, string pFirstName, DateTime pDOB, decimal PID = 0)
        {
            return Converters.PatientConverter.ToModel(SamePatients(pClientID, pLastName, pFirstName, pDOB, PID));
        }

        /// <summary>
        /// As GetPatientInformationByName, also matching the first address line.
        /// </summary>
        public IList<BO.Patient> GetPatientInformationByAddress(decimal pClientID, string pLastName, string pFirstName, DateTime pDOB, string Address, decimal PID = 0)
        {
            // The address test is composed onto SamePatients' query, so all filters run in the
            // same database query.
            return Converters.PatientConverter.ToModel(SamePatients(pClientID, pLastName, pFirstName, pDOB, PID).Where(p => p.VC_Address_1.Equals(Address)));
        }

        /// <summary>
        /// As GetPatientInformationByName, also matching both address lines.
        /// </summary>
        public IList<BO.Patient> GetPatientInformationByNameConvertPatient(decimal pClientID, string pLastName, string pFirstName, DateTime pDOB, string Address1, string Address2, decimal PID = 0)
        {
            // Both address lines must match exactly.
            return Converters.PatientConverter.ToModel(SamePatients(pClientID, pLastName, pFirstName, pDOB, PID).Where(p => p.VC_Address_1.Equals(Address1) && p.VC_Address_2.Equals(Address2)));
        }

        /// <summary>
        /// Returns an unexecuted query rather than a list so callers can add conditions before it
        /// runs. Only non-deleted patients of pClientID whose names and birth date match exactly
        /// are included.
        /// </summary>
        private IQueryable<tbl_Patient> SamePatients(decimal pClientID, string pLastName, string pFirstName, DateTime pDOB, decimal PID)
        {
            return _dataContext.tbl_Patients.Where(p => p.N_Client_IDF.Equals(pClientID) && p.VC_Last_Name.Equals(pLastName) && p.VC_First_Name.Equals(pFirstName)
                                                        && p.SDT_DOB.Equals(pDOB) && p.N_Patient_ID != PID && p.B_Is_Deleted == false);
        }
        #endregion
        #endregion
    }
}
