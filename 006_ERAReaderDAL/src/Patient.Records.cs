/*
 * Reads and updates patient copay, balance and insurance data, mostly through the shared
 * `_dataContext`. Several lookups hand `_dataContext` to `PatientConverter.ToModel` overloads, and
 * one method runs a stored procedure over its own `SqlConnection`. `GetVisitCoPay` and
 * `UpdateVisitCoPay` pick a row the same way: take the patient's non-deleted, active insurance
 * rows sorted by `N_INS_ID` descending, then use the first whose type is PRIMARY or, failing that,
 * the highest-ID row. `UpdateVisitCoPay` then calls `UpdatePatientDate`.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Data = ERAReader.DAL.DataAccess;
using BO = ERAReader.BO;
using ERAReader.DAL.Interfaces;
using System.Data;
using System.Data.SqlClient;
using ERAReader.BO;


namespace ERAReader.DAL
{
    public partial class Patient : IPatient, IDisposable
    {
         /// <summary>
         /// Example: rows with `N_INS_ID` 5 (SECONDARY) and 3 (Primary) are sorted as 5, 3, and row
         /// 3 is returned with `IsPrimary` true. If neither were primary, row 5 would come back
         /// with `IsPrimary` false.
         /// </summary>
         public BO.InsuranceCopay GetVisitCoPay(decimal pPatientID )
        {
            // These zeroed defaults are returned only when the patient has no matching insurance
            // row.
            BO.InsuranceCopay bo = new BO.InsuranceCopay();
            bo.PCPCopay = 0;
            bo.SpecialistCopay = 0;
            bo.VisitCoPay = 0;
            bo.InsID = 0;
            bo.IsPrimary = false;

            var data = from a in _dataContext.tbl_Patient_Insurance_Infos
                       join p in _dataContext.tbl_Insurances on a.N_Insurance_IDF equals p.N_Insurance_ID
                       where
                       a.N_Dependant_IDF.Equals(pPatientID) && a.B_Is_Deleted==false && a.B_InActive==false && a.N_Dependant_IDF!=null
                       select new BO.InsuranceCopay ()
                       {
                           // Null copay columns are read as 0, so callers get a number rather than
                           // null.
                           PCPCopay = Convert.ToDecimal(a.N_PCP_Copay ?? 0),
                           SpecialistCopay = Convert.ToDecimal(a.N_Specialist_Copay ?? 0),                               
                           VisitCoPay = Convert.ToDecimal(a.VisitCoPay ?? 0),
                           InsID =a.N_INS_ID,
                           InsuranceName =p.VC_Insurance_Company_Name,
                           InsuranceType =a.VC_Insurance_Type,
                           PolicyNumber =a.VC_Policy_Num
                       };

            var data1 = data.OrderByDescending(p => p.InsID);
            // `Count()` and each `ToList()` send a separate query to the database.
            if (data1.Count() > 0)
            {
                foreach (var obj in data1.ToList())
                {
                    // `ToUpper` makes the PRIMARY match case-insensitive.
                    if (obj.InsuranceType.ToUpper() == "PRIMARY")
                    {
                        obj.IsPrimary = true; 
                        bo = obj;
                        return bo;
                        
                    }
                    
                }
                // When no row is primary, the highest `N_INS_ID` row is returned and its
                // `IsPrimary` stays false.
                return data1.ToList()[0];                
            }

            return bo;
        }

         public BO.Patient GetCopayBalance(decimal pPatientID)
         {
             BO.Patient bo = new BO.Patient();
             // `SingleOrDefault` gives null when no patient matches, and then both balances keep
             // their defaults on the new object.
             var data = _dataContext.tbl_Patients.SingleOrDefault(p => p.N_Patient_ID.Equals(pPatientID));
             if(data != null)
             {              
                 bo.CoPayBalance = data.CoPayBalance;
                 bo.OtherBalance = data.OtherBalance;
             }
             return bo;
         }
        /// <summary>
        /// Uses the same row choice as `GetVisitCoPay`; a null `pVisitCoPay` is written as null.
        /// </summary>
        public void UpdateVisitCoPay(decimal pPatientID, decimal? pVisitCoPay)
        {            
            var data = from p in _dataContext.tbl_Patient_Insurance_Infos
                       where
                       p.N_Dependant_IDF.Equals(pPatientID) && p.B_Is_Deleted == false && p.B_InActive == false && p.N_Dependant_IDF != null
                       select p;
            data = data.OrderByDescending(p => p.N_INS_ID );
            if (data.Count() > 0)
            {
                bool isPrimary = false;
                foreach (var obj in data.ToList())
                {
                    if (obj.VC_Insurance_Type.ToString().ToUpper() == "PRIMARY")
                    { 
                        isPrimary = true;
                        // The change is made on an entity tracked by `_dataContext`, and
                        // `SubmitChanges` below persists it.
                        obj.VisitCoPay = pVisitCoPay;
                        break;
                    }
                }
                if(isPrimary==false)
                {
                    // `ToList()` runs the query again, and the data context's identity tracking
                    // hands back the same entity instance, so `SubmitChanges` sees this edit.
                    data.ToList()[0].VisitCoPay = pVisitCoPay;
                }
                this._dataContext.SubmitChanges();
            }

            // Runs even when the patient has no insurance rows and nothing was saved.
            UpdatePatientDate(pPatientID);
        }

        

        public BO.Patient GetPatientAppointmentInfo(decimal pProviderID , decimal pPatientID)
        {
            // The overload is chosen by the argument types; the other lookups below delegate to
            // `ToModel` in the same way.
            return Converters.PatientConverter.ToModel(this._dataContext, pProviderID,pPatientID);
        }


        public BO.Patient GetPatientInsuranceByType(decimal pPatientID, string pInsuranceType ,decimal pAppointmentID)
        {
            return Converters.PatientConverter.ToModel(this._dataContext, pPatientID, pInsuranceType,pAppointmentID);
        }

        public BO.Patient GetPatientInsuranceByTypeForPrior(decimal pPatientID, string pInsuranceType, decimal pAppointmentID,bool priorDate)
        {
            return Converters.PatientConverter.ToModel(this._dataContext, pPatientID, pInsuranceType, pAppointmentID,  priorDate);
        }


        public BO.Patient GetPatientInsuranceImage(decimal pPatientID, string pImageType)
        {
            return Converters.PatientConverter.ToModel(this._dataContext, pPatientID, pImageType,"");
        }

        public BO.Patient GetPatient(string ClientID, decimal pPatientID)
        {
            return Converters.PatientConverter.ToModel(this._dataContext, ClientID, pPatientID);
        }


        public IList<BO.Patient> GetPatients(string ClientID)
        {
            IList<BO.Patient> bo = new List<BO.Patient>();
            // `!= true` also keeps rows whose `B_Is_Deleted` is null.
            bo = Converters.PatientConverter.ToModel(_dataContext.tbl_Patients.Where(p => p.N_Client_IDF.Equals(ClientID) && p.B_Is_Deleted != true).OrderBy(p=>p.VC_Last_Name).OrderBy(p=>p.VC_First_Name));
            return bo;
        }
        

         /// <summary>
         /// Runs the `prc_GetPatients` procedure and returns every result set it produces as tables
         /// in one `DataSet`.
         /// </summary>
         public DataSet GetPatientsDataSet(string ClientID)
        {
            DataSet ds = new DataSet();
            SqlConnection myconnection = new SqlConnection(Data.DBDataContext.ConnectionString);
            BO.PatientAccountStatus bo = new PatientAccountStatus();
            try
            {
                SqlCommand myCommand = myconnection.CreateCommand();
                // A timeout of 0 lets the command wait with no time limit.
                myCommand.CommandTimeout = 0;
                myCommand.CommandType = CommandType.StoredProcedure;
                SqlParameter prmClientID = myCommand.Parameters.Add("@ClientID", SqlDbType.Int);
                prmClientID.Direction = ParameterDirection.Input;
                // The string `ClientID` is sent through an Int parameter and is converted when the
                // command executes.
                prmClientID.Value = ClientID;            
                myCommand.CommandText = "prc_GetPatients";
                // The connection is opened here, so `Fill` leaves it open, and the `finally` block
                // closes it.
                myconnection.Open();
                SqlDataAdapter myAdapter = new SqlDataAdapter(myCommand);
                myAdapter.Fill(ds);
                return ds;              
            }
            catch (Exception ex)
            {
                throw ex;
            }
            finally
            {
                if (myconnection != null)
                {
                    myconnection.Close();
                }
            }
        }

    }
}
