/*
 * Looks up a patient's insurance details by passing Linq-to-SQL tables from the shared
 * _dataContext to PatientConverter.ToModel overloads, which build business Patient objects. Each
 * method first parses the string ID with Convert.ToDecimal, so a non-numeric ID throws
 * FormatException before any query runs, while null becomes 0.
 */
using System;
using System.Collections.Generic;
using System.Data.Linq;
using ERAReader.BO;
using ERAReader.DAL.Converters;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;

namespace ERAReader.DAL
{
    public partial class Patient : IPatient, IDisposable
    {

        public BO.Patient GetPatientInsuranceInfo(string pPatientID)
        {
            // The empty string calls the same overload that GetSubscriberInsuranceInfo calls with
            // "Demographics"; that argument is the only difference between the two.
            return PatientConverter.ToModel(_dataContext.tbl_Patient_Insurance_Infos, _dataContext.tbl_Insurances, _dataContext.tbl_Patients, _dataContext.tbl_In_Clients, _dataContext.tbl_Insurance_EDIs, Convert.ToDecimal(pPatientID), "");

        }

        public BO.Patient GetPatientInsuranceInfoPriorDosToCurrent(string pPatientID, decimal appointmentId)
        {
            // Reads the appointment-linked insurance table instead of the patient-level one and
            // passes appointmentId as the last argument.
            return PatientConverter.ToModel(_dataContext.tbl_Appointments_Patient_Insurance_Infos, _dataContext.tbl_Insurances, _dataContext.tbl_Patients, _dataContext.tbl_In_Clients, _dataContext.tbl_Insurance_EDIs, Convert.ToDecimal(pPatientID), appointmentId);


        }

        public IList<BO.Patient> GetPatientInsuranceInfos(string pPatientID)
        {
            IList<BO.Patient> insuranceinfos = new List<BO.Patient>();

            // Leaving out the last argument picks the overload that returns a list rather than a
            // single Patient.
            insuranceinfos = PatientConverter.ToModel(_dataContext.tbl_Patient_Insurance_Infos, _dataContext.tbl_Insurances, _dataContext.tbl_Patients, _dataContext.tbl_In_Clients, _dataContext.tbl_Insurance_EDIs, Convert.ToDecimal(pPatientID));

            return insuranceinfos;

        }

        public BO.Patient GetSubscriberInsuranceInfo(string pPatientID)
        {
            return PatientConverter.ToModel(_dataContext.tbl_Patient_Insurance_Infos, _dataContext.tbl_Insurances, _dataContext.tbl_Patients, _dataContext.tbl_In_Clients, _dataContext.tbl_Insurance_EDIs, Convert.ToDecimal(pPatientID), "Demographics");
        }
    }
}
