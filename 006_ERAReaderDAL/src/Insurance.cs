/*
 * Looks up and records insurance data for a reader of electronic remittance and eligibility data,
 * mostly through LINQ queries on one data context that each instance owns for its whole life.
 * Payer ids are resolved to insurance ids in three ways (an EDI join, a per-insurance payer
 * column, or a stored procedure), and each resolver returns 0 instead of throwing when nothing is
 * found. Eligibility (270/271) records are read back by patient and date and written with an id
 * taken as the table's max plus one. Create an instance, call any of its methods, then dispose it
 * to release the shared context.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data.SqlClient;
using System.Data;

using ERAReader.DAL.Interfaces;
using ERAReader.DAL.DataAccess;
using ERAReader.BO;

namespace ERAReader.DAL
{
    public class Insurance : IInsurance, IDisposable
    {
        #region Constructors

        /// <summary>
        /// Created once in the constructor and shared by every query method; it is released only
        /// through Dispose, so instances should sit in a using block.
        /// </summary>
        private readonly DBDataContext _dataContext;

        public Insurance()
        {
            _dataContext = new DBDataContext(DBDataContext.ConnectionString);
        }

        public void Dispose()
        {
            _dataContext.Dispose();
        }

        public bool IsInsuranceCodeExist(string pCode)
        {
            var query = from p in _dataContext.tbl_Insurances
                        where p.VC_Insurance_Company_Code.Equals(pCode)
                        select p;
            // Counts every matching row just to test whether one exists; the match on the code is
            // exact.
            if (query.Count() > 0)
                return true;
            return false;
        }

        #endregion



        /// <summary>
        /// Get InsuranceId 
        /// </summary>
        public decimal GetInsuranceIdByName(string pName, string sPayerId)
        {
            // Resolves through the EDI table, matching only its payer id against non-deleted
            // insurances; the first joined row wins when several match.
            var query = (from i in _dataContext.tbl_Insurances
                        join e in _dataContext.tbl_Insurance_EDIs on i.N_Insurance_ID equals e.N_Insurance_IDF
                        where i.B_Insurance_Is_Deleted.Equals(false) && e.N_Payer_ID.Equals(sPayerId)
                        select new BO.Insurance
                        {
                            N_InsuranceId = i.N_Insurance_ID 
                        });
            decimal nIns;
            try
            {
                // When no row matches, FirstOrDefault yields null, and reading N_InsuranceId
                // throws; the catch turns that into 0.
                nIns = query.ToList().FirstOrDefault().N_InsuranceId;
            }
            catch
            {
                nIns = 0;
            }
            return nIns;
        }

        public decimal GetInsuranceIdByEmdeonPayerId(string pName, string sPayerId)
        {
            // Trim runs before the try block, so a null sPayerId throws instead of returning 0.
            // One fixed payer id maps to a fixed insurance id without touching the database.
            if (sPayerId.Trim().Equals("87726"))
            {
                return 168;
            }
            var query = (from i in _dataContext.tbl_Insurances
                         where i.B_Insurance_Is_Deleted.Equals(false) && i.Emdeon837ID.Equals(sPayerId)
                         select new BO.Insurance
                         {
                             N_InsuranceId = i.N_Insurance_ID
                         });
            decimal nIns;
            try
            {
                // An empty result becomes a null dereference, which is caught and reported as 0,
                // as in GetInsuranceIdByName.
                nIns = query.ToList().FirstOrDefault().N_InsuranceId;
            }
            catch
            {
                nIns = 0;
            }
            return nIns;
        }
        public decimal GetInsuranceIdByPayerId(string pName, string sPayerId, string strCHouse)
        {
            decimal nInsuranceId = 0;
            string strPayerID = "";
            // Normalizing null to an empty string keeps the comparison below from throwing; an
            // empty id never takes the fixed mapping.
            if (sPayerId != null)
            {
                strPayerID = sPayerId.Trim();
            }
            // The && short-circuits, so strCHouse is read only when the payer id matches; the
            // house comparison ignores case through ToUpper.
            if (strPayerID.Equals("87726") && strCHouse.ToUpper() == "EMDEON")
            {
                nInsuranceId = 168;
            }
            else
            {
                try
                {
                    using (SqlConnection cnn = new SqlConnection(DBDataContext.ConnectionString))
                    {

                        SqlCommand cmdTmp = new SqlCommand();
                        cmdTmp.CommandType = System.Data.CommandType.StoredProcedure;
                        cmdTmp.CommandText = "dbo.prc_GetInsuranceIdByPayerId";
                        cmdTmp.Parameters.AddWithValue("@InsName", pName);
                        // The procedure gets the raw, untrimmed sPayerId, not strPayerID.
                        cmdTmp.Parameters.AddWithValue("@PayerId", sPayerId);
                        cmdTmp.Parameters.AddWithValue("@CHouse", strCHouse);

                        SqlParameter outputInsuranceId = new SqlParameter();
                        outputInsuranceId.ParameterName = "@InsuranceId";
                        outputInsuranceId.DbType = DbType.Decimal;
                        outputInsuranceId.Direction = ParameterDirection.Output;
                        cmdTmp.Parameters.Add(outputInsuranceId);
                        cmdTmp.Connection = cnn;

                        cnn.Open();
                        cmdTmp.ExecuteNonQuery();
                        // If the procedure leaves the output unset, its value is DBNull and
                        // Convert.ToDecimal throws; that, like a failed connection or procedure,
                        // falls to the catch and yields 0.
                        nInsuranceId = Convert.ToDecimal(outputInsuranceId.Value);
                    }
                }
                catch
                {
                    nInsuranceId = 0;
                }
            }
            return nInsuranceId;
        }
        public BO.Insurance GetInsuranceTypeName(string pPolicyID, decimal pPatientId)
        {
            // Rows are matched on the dependant column, not the patient column, against
            // pPatientId, and both the policy row and the patient must be neither deleted nor
            // inactive. Returns null when nothing matches.
            var query = (from pi in _dataContext.tbl_Patient_Insurance_Infos
                         join c in _dataContext.tbl_Patients on pi.N_Patient_IDF equals c.N_Patient_ID
                         where pi.VC_Policy_Num.Equals(pPolicyID) && pi.B_Is_Deleted == false && pi.B_InActive==false
                         && c.B_Is_Deleted ==false && c.B_Is_InActive==false &&
                         pi.N_Dependant_IDF.Equals(pPatientId) && pi.N_Dependant_IDF != null
                         select new BO.Insurance
                         {
                             InsurancePlanTypeName = pi.VC_Insurance_Plan_Type_Name
                         }).ToList<BO.Insurance>();
            return query.FirstOrDefault();
        }

        public BO.Insurance Get271Insurance(decimal? patientID, DateTime? EligibleDate)
        {
            // Returns the first eligibility record for this patient and eligibility date, or null
            // if none exists.
            var query = (from pi in _dataContext.tbl_271s 
                         where pi.EligibleDate.Equals(EligibleDate) && pi.N_Patient_IDF.Equals(patientID)
                         select new BO.Insurance
                         {
                             PatientID = pi.N_Patient_IDF ,
                             Text270 = pi.VC_270,
                             EligibleDate = pi.EligibleDate,
                             ID271 = pi.N_ID,
                             Message = pi.VC_Name                            
                         }).ToList<BO.Insurance>();
            return query.FirstOrDefault();
        }


        public void Save271Insurance(decimal clientID, string userID, BO.Insurance objIns)
        {
            decimal id=1;
            // An empty table starts ids at 1; otherwise the next id is max plus one, so a max of
            // 41 gives 42.
            if (_dataContext.tbl_271s.Count() > 0)
            {
                id = ((from p in _dataContext.tbl_271s select p.N_ID).Max()) + 1;
            }
            DAL.DataAccess.tbl_271 tbl = new DataAccess.tbl_271();
            tbl.N_ID = id;
            tbl.N_Patient_IDF = objIns.PatientID;
            tbl.N_Client_IDF = clientID;
            tbl.VC_UID = userID;
            tbl.EligibleDate = objIns.EligibleDate;
            tbl.VC_270  = objIns.Text270;
            tbl.VC_Name  = objIns.Message;
            tbl.SDT_CreatedBy_Date = System.DateTime.Now;
            tbl.VC_InsuranceName = objIns.InsuranceName;
            _dataContext.tbl_271s.InsertOnSubmit(tbl);
            // The new id is copied back onto objIns only after SubmitChanges succeeds; if the
            // insert fails, ID271 keeps its old value.
            _dataContext.SubmitChanges();
            objIns.ID271 = id;
        }

        public List<PatientInsuranceInfo> GetPatientInsuranceInfo(decimal PatientID)
        {            
            // Unlike the other patient queries, this one applies no deleted or inactive filter, so
            // every policy row for the patient comes back. An unknown patient yields an empty
            // list.
            var query = (from pi in _dataContext.tbl_Patient_Insurance_Infos
                         where pi.N_Patient_IDF.Equals(PatientID)
                         select new BO.PatientInsuranceInfo()
                         {
                             ID = pi.N_INS_ID,
                             InsuranceID = pi.N_Insurance_IDF,
                             PolicyNumber = pi.VC_Policy_Num,
                             RelationShip = pi.VC_DependantRelationship,
                             GroupNumber = pi.VC_Group_Num
                         });
            return query.ToList<BO.PatientInsuranceInfo>();
        }


        public string GetGroupNumber(decimal PatientID, decimal InsuranceID)
        {
            string s = "";
            try{
            // Matches on the dependant column and keeps only active, non-deleted rows. A missing
            // match throws on FirstOrDefault().GroupNumber, and the catch returns an empty string.
            var query = (from pi in _dataContext.tbl_Patient_Insurance_Infos
                         where pi.N_Dependant_IDF.Equals(PatientID) && pi.N_Insurance_IDF.Equals(InsuranceID) && pi.B_Is_Deleted == false
                         && pi.B_InActive == false
                         select new BO.PatientInsuranceInfo()
                         {
                             GroupNumber = pi.VC_Group_Num
                         }).ToList<BO.PatientInsuranceInfo>();
            s= query.FirstOrDefault().GroupNumber;
            }
            catch
            { s=""; }
            return s;
        }
    }
}
