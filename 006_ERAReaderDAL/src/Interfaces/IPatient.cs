/*
 * Declares the disposable data-access contract for patient records. It covers lookups by id, name,
 * address or insurance, and saving or updating patient, subscriber, address, PCP and insurance
 * details. It also covers copay and account balances, check and credit-card payments, emergency
 * contacts and image attachments. Client ids arrive as string in some members and as decimal or
 * int in others, so callers must convert to match each signature.
 */
using ERAReader.BO;
using System;
using System.Collections.Generic;
using ERAReader.BO.Common;


namespace ERAReader.DAL.Interfaces
{
    using Patient = global::ERAReader.BO.Patient;
    public interface IPatient : IDisposable
    {
        void SaveCheck(PatientCheckDetail objPatientCheckDetail);
        void SaveCreditCard(PatientCreditCardDetail objPatientCreditCardDetail);
        PatientCheckDetail GetCheckDetail(decimal Id);
        PatientCreditCardDetail GetCreditCard(decimal Id);
        Patient GetPatientInformation(string pInsurance, string pPolicyNumber, DateTime pDob);
        bool IsChartNumberExist(string pChartNumber, decimal pclientId);
        /// <summary>
        /// Returns a nullable decimal and also takes a provider and appointment date, unlike
        /// UpdateVisitCoPay below, which takes only the patient and amount.
        /// </summary>
        decimal? UpdateCopayBalance(decimal pPatientID, decimal? pCoPayBalance, decimal providerID, DateTime appDate);
        void UpdateVisitCoPay(decimal pPatientID, decimal? pVisitCoPay);
        InsuranceCopay GetVisitCoPay(decimal pPatientID);
        Patient GetCopayBalance(decimal pPatientID);
        IList<Patient> GetPatients(string ClientID);
        IList<PatientCopayHistory> GetPatientCopayHistory(decimal pPatientID);
        IList<PatientEmergencyContact> GetPatientEmergencyContacts(decimal pPatientID);
        void SavePatientEmergencyContact(decimal pPatientID, PatientEmergencyContact contact);
        IList<Patient> GetFilteredPatients(string ClientID, string term, string type);
        Patient GetPatient(string ClientID, decimal pPatientID);
        Patient GetPatientInsuranceInfo(string pPatientID);
        Patient GetPatientInsuranceInfoPriorDosToCurrent(string pPatientID, decimal appointmentId);
        IList<Patient> GetPatientInsuranceInfos(string pPatientID);
        Patient GetSubscriberInsuranceInfo(string pPatientID);
        Patient GetPatientAppointmentInfo(decimal pProviderID, decimal pPatientID);
        Patient GetPatientInsuranceByType(decimal pPatientID, string pInsuranceType, decimal pAppointmentID);
        /// <summary>
        /// Same inputs as GetPatientInsuranceByType plus a priorDate flag.
        /// </summary>
        Patient GetPatientInsuranceByTypeForPrior(decimal pPatientID, string pInsuranceType, decimal pAppointmentID, bool priorDate);
        Patient GetPatientInsuranceImage(decimal pPatientID, string pImageType);
        decimal SavePatient(Patient pPatient, string pTerm);
        /// <summary>
        /// Both optional pClientCode parameters default to an empty string when the caller omits
        /// them.
        /// </summary>
        int? GetAutoGenerateChartType(string pClientCode = "");
        string AutoGenerateChartNumber(string pPatientFirstName, string pPatientLastName, string pClientCode = "");
        IList<Patient> GetPatientSubscriberInfo(decimal pPatientID);
        /// <summary>
        /// Five keys decide a match here, including client and dependant ids that the policy checks
        /// below do not take.
        /// </summary>
        bool IsPatientInsuranceInfoExist(decimal pPatientID, decimal pInsuranceID, string pPolicy,decimal pClientID,decimal pDependantID);
        void SavePatientSubscriberInfo(Patient pPatient);
        bool Delete(decimal pPatientId);
        bool HasAppointment(decimal pPatientId);
        /// <summary>
        /// Overload of HasAppointment that narrows the check to one insurance and policy number.
        /// </summary>
        bool HasAppointment(decimal pPatientId, decimal pInsuranceId, string pPolicyNum);
        /// <summary>
        /// Differs from DuplicatePolicyNumber only by the extra pPatientInsId argument.
        /// </summary>
        bool SamePolicyNumber(decimal pPatientId, decimal pInsuranceId, string pPolicyNum, decimal pPatientInsId);
        bool DuplicatePolicyNumber(decimal pPatientId, decimal pInsuranceId, string pPolicyNum);
        /// <summary>
        /// PID defaults to 0 in these three searches when the caller omits it.
        /// </summary>
        IList<Patient> GetPatientInformationByName(decimal pClientID, string pLastName, string pFirstName, DateTime pDOB, decimal PID = 0);
        IList<Patient> GetPatientInformationByAddress(decimal pClientID, string pLastName, string pFirstName, DateTime pDOB, string Address, decimal PID = 0);
        IList<Patient> GetPatientInformationByNameConvertPatient(decimal pClientID, string pLastName, string pFirstName, DateTime pDOB, string Address1, string Address2, decimal PID = 0);
        
        bool PatientImageAttachment(PatientImageAttachment objPatientAttach);
        void UpdateSubscriberOrPatientInfo(Patient pPatient);
        void UpdatePatientAddressInfo(Patient pPatient);
        void UpdatePatientPCPInfo(Patient pPatient);
        void UpdatePatientInsuranceInfo(Patient pPatient);
        decimal InsertPatientInsuranceInfo(Patient pPatient);
        void UpdateRelationShipInInsurance(Patient pPatient);
        void UpdateInsuranceForInsuranceDetails(Patient pPatient);
        decimal GetPatientAccountBalance(decimal ClientID, int PatientID, DateTime DOApp);
        void InsertUpdate_PatientAccount(Appointment _objApp);
        bool ResendPatient(decimal patientID, int clientID);
        /// <summary>
        /// Paged read where intPage and intRowCount are short, so values above 32767 don't fit.
        /// </summary>
        PatientAccountStatus GetPatientAccountStatus(decimal ClientId, decimal PatientID, short intPage, short intRowCount);


    }
    
}
