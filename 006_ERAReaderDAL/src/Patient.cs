/*
 * Reads and writes patient records through one LINQ to SQL DBDataContext that the constructor
 * opens and Dispose releases, and that every method shares. The HasAppointment, SamePolicyNumber
 * and DuplicatePolicyNumber checks each query one table and return true when at least one row
 * matches. Delete queues the removal of the patient's dependent rows and then the patient row, and
 * sends them all in a single SubmitChanges. SaveCheck and SaveCreditCard each insert or update one
 * row per patient, giving new rows an Id of the current maximum plus one. GetCheckDetail reads a
 * patient's check row back into a PatientCheckDetail.
 */
using System.Linq;
using ERAReader.BO;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;

namespace ERAReader.DAL
{
    public partial class Patient : IPatient, System.IDisposable
    {
        /// <summary>
        /// Shared by all methods, so entities it tracks and changes it has queued last until
        /// SubmitChanges runs. The owner must call Dispose when done with this object.
        /// </summary>
        readonly DBDataContext _dataContext;

        public Patient()
        {
            // Each Patient instance opens its own context from the static connection string, so
            // two instances do not share tracked entities.
            _dataContext = new DBDataContext(DBDataContext.ConnectionString);
        }

        public void Dispose()
        {
            // Once this runs, the context can no longer be used, so no other method can be called
            // afterwards.
            _dataContext.Dispose();
        }

        public bool HasAppointment(decimal pPatientId)
        {
            var blResult = false;

            var lst = _dataContext.tbl_HH_Appointments.Where(p => p.PatientID.Equals(pPatientId));
            // ToList loads every matching appointment only to count it. The result is true as soon
            // as one appointment row has this patient id.
            if (lst.ToList().Count > 0)
            {
                blResult = true;
            }

            return blResult;
        }

        public bool HasAppointment(decimal pPatientId, decimal pInsuranceId, string pPolicyNum)
        {
            var blResult = false;

            // All three values must match, and the policy number is compared as an exact string.
            var lst = _dataContext.tbl_Appointments_Patient_Insurance_Infos.Where(p => p.N_Patient_IDF.Equals(pPatientId) && p.N_Ins_IDF.Equals(pInsuranceId) && p.VC_Patient_Ins_Policy_Num.Equals(pPolicyNum));
            if (lst.ToList().Count > 0)
            {
                blResult = true;
            }

            return blResult;
        }

        public bool SamePolicyNumber(decimal pPatientId, decimal pInsuranceId, string pPolicyNum, decimal pPatientInsId)
        {
            var blResult = false;

            // Leaves out the record whose N_INS_ID equals pPatientInsId, so a record being edited
            // does not match itself. Example: if record 7 holds policy "A" and is passed as 7, the
            // result is false unless some other record for the same dependant and insurer also
            // holds "A". Inactive and deleted flags are not checked here.
            var lst = _dataContext.tbl_Patient_Insurance_Infos.Where(p => p.N_Dependant_IDF.Equals(pPatientId) && p.N_Insurance_IDF.Equals(pInsuranceId) && p.VC_Policy_Num.Equals(pPolicyNum) && (!p.N_INS_ID.Equals(pPatientInsId)));
            if (lst.ToList().Count > 0)
            {
                blResult = true;
            }

            return blResult;
        }

        public bool DuplicatePolicyNumber(decimal pPatientId, decimal pInsuranceId, string pPolicyNum)
        {
            var blResult = false;

            // Unlike SamePolicyNumber, this counts only rows whose B_InActive and B_Is_Deleted
            // flags are both 0, and it does not leave out any record id.
            var lst = _dataContext.tbl_Patient_Insurance_Infos.Where(p => p.N_Dependant_IDF.Equals(pPatientId) && p.N_Insurance_IDF.Equals(pInsuranceId) && p.VC_Policy_Num.Equals(pPolicyNum) && p.B_InActive.Equals(0) && p.B_Is_Deleted.Equals(0));
            if (lst.ToList().Count > 0)
            {
                blResult = true;
            }

            return blResult;
        }

        public bool Delete(decimal pPatientId)
        {
            var blResult = false;

            try
            {
                //Delete the appointments first
                var lstApps = _dataContext.tbl_HH_Appointments.Where(p => p.PatientID.Equals(pPatientId));
                // DeleteOnSubmit only queues deletes, and nothing reaches the database until
                // SubmitChanges below. Each appointment's resources and attending staff are queued
                // before the appointment itself, so child rows come before the parent row they
                // point to.
                foreach (var objApp in lstApps)
                {
                    //delete resource of appointment
                    var lstAppResources = _dataContext.tbl_HH_Appointment_Resources.Where(p => p.AppointmentID.Equals(objApp.AppointmentID));
                    foreach (var appRes in lstAppResources) { _dataContext.tbl_HH_Appointment_Resources.DeleteOnSubmit(appRes); }
                    
                    //delete attendingstaffs of appointment
                    var lstAppAttendingStaff = _dataContext.tbl_HH_Appointment_AttendingStaffs.Where(p => p.AppointmentID.Equals(objApp.AppointmentID));
                    foreach (var appSt in lstAppAttendingStaff) { _dataContext.tbl_HH_Appointment_AttendingStaffs.DeleteOnSubmit(appSt); }
                    
                    //delete appointment 
                    _dataContext.tbl_HH_Appointments.DeleteOnSubmit(objApp);
                }

                //Delete the copay histories
                var lstCpHistories = _dataContext.tbl_HH_Copay_Histories.Where(p => p.PatientID.Equals(pPatientId));
                foreach (var cpHis in lstCpHistories) { _dataContext.tbl_HH_Copay_Histories.DeleteOnSubmit(cpHis); }

                //Delete alternate patients
                var lstAltPati = _dataContext.tbl_Patient_Alternate_Locations.Where(p => p.N_Patient_IDF.Equals(pPatientId));
                foreach (var altPati in lstAltPati) { _dataContext.tbl_Patient_Alternate_Locations.DeleteOnSubmit(altPati); }
                
                //Delete Attachment
                var lstPatiAttach = _dataContext.tbl_Patient_Doc_Attachments.Where(p => p.N_Patient_IDF.Equals(pPatientId));
                foreach (var aPatiAttach in lstPatiAttach) { _dataContext.tbl_Patient_Doc_Attachments.DeleteOnSubmit(aPatiAttach); }

                //Delete emergency contacts 
                var lstEmContact = _dataContext.tbl_Patient_Emergency_Contact_Persons.Where(p => p.N_Patient_IDF.Equals(pPatientId));
                foreach (var emConatct in lstEmContact) { _dataContext.tbl_Patient_Emergency_Contact_Persons.DeleteOnSubmit(emConatct); }

                //Delete employee info 
                var lstEmpInfo = _dataContext.tbl_Patient_Employer_Details.Where(p => p.N_Patient_IDF.Equals(pPatientId));
                foreach (var emp in lstEmpInfo) { _dataContext.tbl_Patient_Employer_Details.DeleteOnSubmit(emp); }

                //Delete guarantor info 
                var lstGtr = _dataContext.tbl_Patient_Guarantor_Details.Where(p => p.N_Patient_IDF.Equals(pPatientId));
                foreach (var gtr in lstGtr) { _dataContext.tbl_Patient_Guarantor_Details.DeleteOnSubmit(gtr); }

                //Delete image attachment
                var lstImgAttach = _dataContext.tbl_Patient_Image_Attachments.Where(p => p.N_Patient_IDF.Equals(pPatientId));
                foreach (var imgAttach in lstImgAttach) { _dataContext.tbl_Patient_Image_Attachments.DeleteOnSubmit(imgAttach); }

                
                //Delete patient insurance infos
                var lstPatiInsurInfo = _dataContext.tbl_Patient_Insurance_Infos.Where(p => p.N_Patient_IDF.Equals(pPatientId));
                foreach (var insurInfo in lstPatiInsurInfo) { _dataContext.tbl_Patient_Insurance_Infos.DeleteOnSubmit(insurInfo); }

                //Delete patient other provider infos
                var lstPatiOtherProv = _dataContext.tbl_Patient_Other_Provider_Infos.Where(p => p.N_Patient_IDF.Equals(pPatientId));
                foreach (var otherProvInfo in lstPatiOtherProv) { _dataContext.tbl_Patient_Other_Provider_Infos.DeleteOnSubmit(otherProvInfo); }

                //Delete pcp infos
                var lstPatiPCPInfo = _dataContext.tbl_Patient_PCP_Infos.Where(p => p.N_Patient_IDF.Equals(pPatientId));
                foreach (var pcpInfo in lstPatiPCPInfo) { _dataContext.tbl_Patient_PCP_Infos.DeleteOnSubmit(pcpInfo); }

                //Delete subscriber infos
                var lstPatiSubscribersInfo = _dataContext.tbl_Patient_Subscriber_Infos.Where(p => p.N_Patient_IDF.Equals(pPatientId));
                foreach (var subscriberInfo in lstPatiSubscribersInfo) { _dataContext.tbl_Patient_Subscriber_Infos.DeleteOnSubmit(subscriberInfo); }

                //Delete patient
                var objPatient = _dataContext.tbl_Patients.SingleOrDefault(p => p.N_Patient_ID.Equals(pPatientId));
                // If no patient row exists, the dependent rows queued above are still deleted.
                if (objPatient != null) _dataContext.tbl_Patients.DeleteOnSubmit(objPatient);

                // One SubmitChanges sends every queued delete. LINQ to SQL runs it in its own
                // transaction when none is open, so if it fails, no rows are removed and the
                // method returns false.
                _dataContext.SubmitChanges();

                // Set only after the submit succeeds, so any exception leaves the result false.
                blResult = true;
            }
            catch
            {
                //Could not delete the patient
            }

            return blResult;
        }

        public void SaveCheck(PatientCheckDetail objPatientCheckDetail)
        {
            // Looks up the one check row for this patient. If there is more than one,
            // SingleOrDefault throws, and this method does not catch it, so the caller gets the
            // exception.
            var objPatientCheck = _dataContext.tbl_Patient_Check_Details.SingleOrDefault(p => p.N_Patient_ID.Equals(objPatientCheckDetail.PatientID));

            // existing object
            if (objPatientCheck != null)
            {
                // The row was loaded through the tracked context, so setting its properties is
                // enough for SubmitChanges to write an update.
                objPatientCheck.IssueBank = objPatientCheckDetail.IssueBank;
                objPatientCheck.NameOnCheck = objPatientCheckDetail.NameOnCheck;
                objPatientCheck.Amount = objPatientCheckDetail.Amount;
                objPatientCheck.CheckDate = objPatientCheckDetail.CheckDate;
                objPatientCheck.CheckNumber = objPatientCheckDetail.CheckNumber;
            }
            // new object
            else
            {
                // set id
                var lngMax = new decimal(0);
                // The new Id is the largest existing Id plus one. For example, with Ids 3 and 9
                // the new row gets 10. On an empty table the Max query throws because there is no
                // value to return, and the catch starts numbering at 1.
                try { lngMax = _dataContext.tbl_Patient_Check_Details.Max(p => p.Id) + 1; }
                catch { lngMax = 1; }

                // create declaration of check or money order
                objPatientCheck = new tbl_Patient_Check_Detail
                {
                    Id = lngMax,
                    N_Patient_ID = objPatientCheckDetail.PatientID,
                    IssueBank = objPatientCheckDetail.IssueBank,
                    NameOnCheck = objPatientCheckDetail.NameOnCheck,
                    Amount = objPatientCheckDetail.Amount,
                    CheckDate = objPatientCheckDetail.CheckDate,
                    CheckNumber = objPatientCheckDetail.CheckNumber
                };
                _dataContext.tbl_Patient_Check_Details.InsertOnSubmit(objPatientCheck);
            }

            // A single submit writes either the update or the insert chosen above.
            _dataContext.SubmitChanges();
        }

        public void SaveCreditCard(PatientCreditCardDetail objPatientCreditCardDetail)
        {
            // Uses the same rule as SaveCheck: one credit card row per patient, found by
            // N_Patient_ID, and more than one row throws.
            var objPatientCreditCard = _dataContext.tbl_Patient_Credit_Card_Details.SingleOrDefault(p => p.N_Patient_ID.Equals(objPatientCreditCardDetail.PatientID));

            if (objPatientCreditCard != null)
            {
                objPatientCreditCard.NameOnCard = objPatientCreditCardDetail.NameOnCard;
                objPatientCreditCard.CardCategory = objPatientCreditCardDetail.CardCategory;
                objPatientCreditCard.CC_Number = objPatientCreditCardDetail.CC_Number;
                objPatientCreditCard.ExpiryMonth = objPatientCreditCardDetail.ExpiryMonth;
                objPatientCreditCard.ExpiryYear = objPatientCreditCardDetail.ExpiryYear;
            }
            else
            {
                // set id
                var lngMax = new decimal(0);
                // Uses the same max-plus-one Id scheme as SaveCheck, with 1 on an empty table. For
                // example, a largest Id of 4 gives 5.
                try { lngMax = _dataContext.tbl_Patient_Credit_Card_Details.Max(p => p.Id) + 1; }
                catch { lngMax = 1; }

                // create credit card detail
                objPatientCreditCard = new tbl_Patient_Credit_Card_Detail
                {
                    Id = lngMax,
                    N_Patient_ID = objPatientCreditCardDetail.PatientID,
                    NameOnCard = objPatientCreditCardDetail.NameOnCard,
                    CardCategory = objPatientCreditCardDetail.CardCategory,
                    CC_Number = objPatientCreditCardDetail.CC_Number,
                    ExpiryMonth = objPatientCreditCardDetail.ExpiryMonth,
                    ExpiryYear = objPatientCreditCardDetail.ExpiryYear
                };
                _dataContext.tbl_Patient_Credit_Card_Details.InsertOnSubmit(objPatientCreditCard);
            }

            _dataContext.SubmitChanges();
        }

        /// <summary>
        /// Id is the patient id matched against N_Patient_ID, not the Id of the check row.
        /// </summary>
        public PatientCheckDetail GetCheckDetail(decimal Id)
        {
            // The projection into PatientCheckDetail is built into the query, so only the listed
            // columns are read.
            var lstQ = _dataContext.tbl_Patient_Check_Details.Where(c => c.N_Patient_ID.Equals(Id)).Select(c => new PatientCheckDetail
            {
                Id = c.Id,
                PatientID = c.N_Patient_ID,
                Amount = c.Amount,
                CheckDate = c.CheckDate,
                CheckNumber = c.CheckNumber,
                IssueBank = c.IssueBank,
                NameOnCheck = c.NameOnCheck
            });
            // Returns null when the patient has no check row. When there are several, it returns
            // the first one the database sends back.
            return lstQ.ToList().FirstOrDefault();
        }
    }
}
