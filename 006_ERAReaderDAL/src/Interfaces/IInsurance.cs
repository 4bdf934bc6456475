/*
 * Declares disposable insurance lookups and one save. It finds a code's existence, a type by
 * policy and patient, a 271 record by nullable patient id and date, and an id by name and payer
 * id.
 */
using ERAReader.BO;
using System;
using ERAReader.BO.Common;
namespace ERAReader.DAL.Interfaces
{
    using Insurance = global::ERAReader.BO.Insurance;
    public interface IInsurance:IDisposable
    {
        

        bool IsInsuranceCodeExist(string pCode);
        Insurance GetInsuranceTypeName(string pPolicyID, decimal pPatientId);
        Insurance Get271Insurance(decimal? patientID, DateTime? EligibleDate);
        void Save271Insurance(decimal clientID, string userID, Insurance objIns);
        decimal GetInsuranceIdByName(string pName, string sPayerId);
    }
}
