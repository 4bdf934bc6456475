/*
 * The code saves a patient's emergency contacts, builds a copay history from appointments, moves
 * the patient's modified time forward, and adds to a running copay balance, all through the shared
 * _dataContext. Each write method looks up a row by key with SingleOrDefault and either updates it
 * or creates a new one. A new row's ID is one more than the table-wide maximum, or 1 when the
 * table is empty. The changes are then saved with SubmitChanges. UpdateCopayBalance copies the
 * patient's new total into a history row for that provider and day.
 */
using System.Collections.Generic;
using ERAReader.DAL.DataAccess;
using System.Linq;
using ERAReader.DAL.Interfaces;
using ERAReader.BO;
using System.Data.Linq;
using System;
namespace ERAReader.DAL
{
    public partial class Patient : IPatient, IDisposable
    {
		/// <summary>
		/// This method saves patient emergency contact
		/// </summary>
		public void SavePatientEmergencyContact(decimal pPatientID, PatientEmergencyContact contact)
		{
			// SingleOrDefault returns null when no row matches this patient and contact ID, and
			// throws if more than one does.
			tbl_Patient_Emergency_Contact_Person _emergencycontactPer =
				     (from emg in _dataContext.tbl_Patient_Emergency_Contact_Persons where emg.N_Patient_IDF.Equals(pPatientID) && emg.N_EMG_ID.Equals(contact.ID) select emg).SingleOrDefault();
			if (_emergencycontactPer != null)
			{
				_emergencycontactPer.VC_First_Name = contact.FirstName;
				_emergencycontactPer.VC_Last_Name = contact.LastName;
				_emergencycontactPer.VC_Phone1 = contact.Phone;
			}
			else
			{
				_emergencycontactPer = new tbl_Patient_Emergency_Contact_Person();

				//to set the contact id
				if (_dataContext.tbl_Patient_Emergency_Contact_Persons.Count() == 0)
				{
					_emergencycontactPer.N_EMG_ID = 1;
				}
				else
				{
					// IDs count across all patients, so if the highest N_EMG_ID is 7 the new
					// contact gets 8. The incoming contact.ID is not used for the new row.
					_emergencycontactPer.N_EMG_ID = _dataContext.tbl_Patient_Emergency_Contact_Persons.Max(p => p.N_EMG_ID) + 1;
				}

				_emergencycontactPer.N_Patient_IDF = pPatientID;
				_emergencycontactPer.VC_First_Name = contact.FirstName;
				_emergencycontactPer.VC_Last_Name = contact.LastName;
				_emergencycontactPer.VC_Phone1 = contact.Phone;
				// Only new contacts get this phone type; an update leaves the stored type as it
				// is.
				_emergencycontactPer.VC_Phone_Type1 = "Cell";
				_dataContext.tbl_Patient_Emergency_Contact_Persons.InsertOnSubmit(_emergencycontactPer);
			}

			_dataContext.SubmitChanges();
		}

		/// <summary>
		/// This method gets the copay history of the patient.
		/// </summary>
		public IList<PatientCopayHistory> GetPatientCopayHistory(decimal pPatientID)
		{
			// Appointments with both OpenCopayBalance and CoPayRequired null are skipped, as are
			// statuses X and N.
			var patientAppointmentCopays = from h in _dataContext.tbl_HH_Appointments
										   where h.OpenCopayBalance != null || h.CoPayRequired != null
										   join p in _dataContext.tbl_In_Client_Providers on h.ProviderID equals p.N_PRO_ID
										   where h.PatientID.Equals(pPatientID) && h.AppointmentStatus.Value != (int)BO.Common.ConstantsEnums.AppointmentStatus.X && h.AppointmentStatus.Value != (int)BO.Common.ConstantsEnums.AppointmentStatus.N
										   select new PatientCopayHistory
										   {
											   // Missing amounts count as 0, so open 10 plus
											   // required 25, minus waived 5 and paid 15, gives a
											   // balance of 15.
											   CopayBalance = (h.OpenCopayBalance.HasValue ? h.OpenCopayBalance.Value : 0) + (h.CoPayRequired.HasValue ? h.CoPayRequired.Value : 0) - (h.CoPayWaived.HasValue ? h.CoPayWaived.Value : 0) - (h.CoPayPaid.HasValue ? h.CoPayPaid.Value : 0),
											   ID = h.AppointmentID,
											   PatientID = h.PatientID,
											   ProviderID = p.N_PRO_ID,
											   ProviderFirstName = p.VC_First_Name,
											   ProviderLastName = p.VC_Last_Name,
											   AppointmentDate = Convert.ToDateTime(h.StartDateTime)
										   };

			// Rows are sorted newest first and loaded into a list before the method returns.
			return patientAppointmentCopays.OrderByDescending(p => p.AppointmentDate).ToList();
		}

		/// <summary>
		/// This method updates system date in the database
		/// </summary>
		public void UpdatePatientDate(decimal pPatientID)
		{
			tbl_Patient _patient =
				 (from p in _dataContext.tbl_Patients
				  where p.N_Patient_ID.Equals(pPatientID)
				  select p).SingleOrDefault();
			if (_patient != null)
			{
				// The stored time is one minute ahead of the current local time.
				_patient.SDT_Modified_ON = DateTime.Now.AddMinutes(1);
			}
			// This runs even when no patient matched, so any other changes pending on the shared
			// context are still saved.
			_dataContext.SubmitChanges();
		}

		/// <summary>
		/// This method updates the copay balance of the patient of certain date.
		/// </summary>
		/// <returns>The updated copay balance</returns>
		public decimal? UpdateCopayBalance(decimal pPatientID, decimal? pCoPayBalance, decimal providerID, DateTime appDate)
		{
			decimal? newBalance = 0;
			tbl_Patient _patient =
				 (from p in _dataContext.tbl_Patients
				  where p.N_Patient_ID.Equals(pPatientID)
				  select p).SingleOrDefault();
			if (_patient != null)
			{
				if (pCoPayBalance.HasValue)
				{
					// A stored value of 20 plus 5 gives 25, and a stored null plus 5 gives 5. A
					// null argument leaves the balance unchanged.
					_patient.CoPayBalance = (_patient.CoPayBalance.HasValue) ? (_patient.CoPayBalance.Value +
					   pCoPayBalance.Value) : pCoPayBalance.Value;
				}

				// The balance after the addition is what the method returns; it stays 0 when no
				// patient matches.
				newBalance = _patient.CoPayBalance;

				// Rows match on provider, patient and calendar date only, so appointments at
				// different times on the same day share one history row.
				var patientHistory = (from ph in _dataContext.tbl_HH_Copay_Histories
									  where ph.ProviderID.Equals(providerID) && ph.PatientID.Equals(pPatientID) && ph.AppointmentDate.Date == appDate.Date
									  select ph).SingleOrDefault();

				if (patientHistory != null)
				{
					// The history keeps the patient's running total, not the amount just added.
					patientHistory.CoPayBalance = _patient.CoPayBalance;
				}
				else
				{
					patientHistory = new tbl_HH_Copay_History();

					//to set the copay history id
					if (_dataContext.tbl_HH_Copay_Histories.Count() == 0)
					{
						patientHistory.ID = 1;
					}
					else
					{
						patientHistory.ID = _dataContext.tbl_HH_Copay_Histories.Max(p => p.ID) + 1;
					}

					patientHistory.PatientID = pPatientID;
					patientHistory.ProviderID = providerID;
					patientHistory.AppointmentDate = appDate;
					patientHistory.CoPayBalance = _patient.CoPayBalance;

					_dataContext.tbl_HH_Copay_Histories.InsertOnSubmit(patientHistory);
				}

				// The patient's balance and the history row are saved in one submit.
				_dataContext.SubmitChanges();
			}

			return newBalance;
		}
    }
}
