using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.DAL.DataAccess;
using ERAReader.BO;
namespace ERAReader.DAL.Converters
{
    public class PatientConverter
    {
        internal static Patient ToModel(DBDataContext _dataContext, decimal pPatientID, string pImageType, string temp)
        {
            var query = from pia in _dataContext.tbl_Patient_Image_Attachments
                        where pia.N_Patient_IDF.Equals(pPatientID) && pia.VC_File_Type.Equals(pImageType)
                        select new Patient
                        {
                            InsuranceImagePath = pia.VC_Attachment_File_Path
                        };


            // ToList loads every matching attachment before taking the first, and there is no
            // ordering, so which path wins when several match is not fixed; null when none match.
            return query.ToList().FirstOrDefault();
        }

        internal static List<Patient> ToModel(IQueryable<tbl_Patient> pPatient)
        {

            // Inactive patients are left out; names and email are trimmed and uppercased so
            // comparisons ignore case and padding.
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


        internal static IList<Patient> ToModel(IQueryable<tbl_Patient_Insurance_Info> pPatientInsuranceInfo, IQueryable<tbl_Patient> pPatient, decimal pPatientID)
        {
            var query = from p in pPatientInsuranceInfo
                        join c in pPatient on p.N_Patient_IDF equals c.N_Patient_ID
                        where p.N_Dependant_IDF.Equals(pPatientID) && p.N_Dependant_IDF != p.N_Patient_IDF && p.B_Is_Deleted == false && p.B_InActive == false && c.B_Is_Deleted == false && c.B_Is_InActive == false
                        orderby p.SDT_Modified_ON descending
                        select new Patient
                        {
                            SubscriberID = p.N_Patient_IDF,
                            DependantName = p.VC_PatientName,
                            DependantRelationship = p.VC_DependantRelationship
                        };

            // Distinct runs before Take, so the same subscriber, name and relationship appearing
            // on several rows counts once; at most two people are returned, most recently modified
            // first.
            return query.Distinct().Take(2).ToList();
        }

        internal static bool ToModel(DBDataContext _dataContext, decimal pPatientID, decimal pInsuranceID, string pPolicy, decimal pClientID, decimal pDependantID)
        {
            var query = from p in _dataContext.tbl_Patient_Insurance_Infos
                        join c in _dataContext.tbl_Patients on p.N_Patient_IDF equals c.N_Patient_ID
                        where p.N_Patient_IDF.Equals(pPatientID) && p.N_Insurance_IDF.Equals(pInsuranceID) && p.VC_Policy_Num.Equals(pPolicy) && c.N_Client_IDF.Equals(pClientID) && p.N_Dependant_IDF.Equals(pDependantID) && p.B_Is_Deleted == false && p.B_InActive == false && c.B_Is_Deleted == false && c.B_Is_InActive == false
                        select p;

            // True when at least one active, undeleted policy row matches every given value,
            // including client and dependant.
            if (query.Count() > 0) { return true; } else { return false; }
        }

    }
}
