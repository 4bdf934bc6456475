/*
 * Keeps a patient's insurance rows current through the shared `_dataContext` LINQ to SQL context.
 * It can retire the active row of one insurance type and add a replacement, insert a primary row,
 * edit relationship or benefit fields on one active row picked by its ID, and find a patient ID
 * from client and chart number. Rows are never removed here: a retired row stays in the table,
 * marked inactive and given a termination date. The three update methods call SubmitChanges even
 * when no row matched, so any other pending changes tracked on the same context are written too.
 */
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;
using System;
using System.Linq;
using System.Data.Linq;

namespace ERAReader.DAL
{
    public partial class Patient : IPatient, IDisposable
    {
        #region IPatient Members

        /// <summary>
        /// Retires the patient's active, undeleted row of the given type by setting it inactive and
        /// ending it today, then inserts the incoming details as a new row. The branch match on
        /// InsuranceType is case sensitive, so "primary" skips all three branches and nothing is
        /// retired. The stored column is compared after ToUpper, so its case does not matter.
        /// SingleOrDefault throws if two active rows of that type exist.
        /// </summary>
        public void UpdatePatientInsuranceInfo(BO.Patient pPatient)
        {
            if (pPatient.InsuranceType == "Primary")
            {
                tbl_Patient_Insurance_Info _tbl_PatientInsurance = _dataContext.tbl_Patient_Insurance_Infos.Where(p => p.N_Dependant_IDF.Equals(pPatient.ID) && p.VC_Insurance_Type.ToUpper() == "primary".ToUpper() && p.B_InActive == false && p.B_Is_Deleted == false).SingleOrDefault();
                if (_tbl_PatientInsurance != null)
                {
                    _tbl_PatientInsurance.B_InActive = true;
                    _tbl_PatientInsurance.SDT_Termination_Date = DateTime.Today;
                }
            }
            else if (pPatient.InsuranceType == "Secondary")
            {
                tbl_Patient_Insurance_Info _tbl_PatientInsurance = _dataContext.tbl_Patient_Insurance_Infos.Where(p => p.N_Dependant_IDF.Equals(pPatient.ID) && p.VC_Insurance_Type.ToUpper() == "secondary".ToUpper() && p.B_InActive == false && p.B_Is_Deleted == false).SingleOrDefault();
                if (_tbl_PatientInsurance != null)
                {
                    _tbl_PatientInsurance.B_InActive = true;
                    _tbl_PatientInsurance.SDT_Termination_Date = DateTime.Today;
                }
            }
            else if (pPatient.InsuranceType == "Tertiary")
            {
                tbl_Patient_Insurance_Info _tbl_PatientInsurance = _dataContext.tbl_Patient_Insurance_Infos.Where(p => p.N_Dependant_IDF.Equals(pPatient.ID) && p.VC_Insurance_Type.ToUpper() == "tertiary".ToUpper() && p.B_InActive == false && p.B_Is_Deleted == false).SingleOrDefault();
                if (_tbl_PatientInsurance != null)
                {
                    _tbl_PatientInsurance.B_InActive = true;
                    _tbl_PatientInsurance.SDT_Termination_Date = DateTime.Today;
                }
            }

            // The retirement is submitted on its own, before the new row is built, so the old row
            // is saved as a history record apart from the insert.
            _dataContext.SubmitChanges();
            #region Update Where the Records are Getting Moved as History Records
            // With a null InsuranceID the old row is still retired, but no replacement is added.
            if (pPatient.InsuranceID != null)
            {
                tbl_Patient_Insurance_Info objtblPatientInsurance = new tbl_Patient_Insurance_Info();

                objtblPatientInsurance.N_Dependant_IDF = pPatient.ID;
                objtblPatientInsurance.N_Patient_IDF = pPatient.SubscriberID;

                objtblPatientInsurance.N_Insurance_IDF = pPatient.InsuranceID.Value;


                objtblPatientInsurance.VC_DependantRelationship = pPatient.SubscriberRelationship;
                objtblPatientInsurance.VC_Insurance_Type = pPatient.InsuranceType;

                objtblPatientInsurance.VC_Policy_Num = pPatient.PolicyNum;
                objtblPatientInsurance.VC_Sub_Chart_Number = pPatient.SubScriberChartNumber;
                objtblPatientInsurance.VC_PatientName = pPatient.SubscriberName;
                objtblPatientInsurance.SDT_Effective_Date = pPatient.EffectiveDate;
                objtblPatientInsurance.SDT_Termination_Date = pPatient.TerminationDate;
                objtblPatientInsurance.SDT_Modified_ON = DateTime.Today;
                objtblPatientInsurance.N_Case_Num = 0;

                objtblPatientInsurance.VC_ModifiedBy_Id = pPatient.ModifiedByID;

                _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(objtblPatientInsurance);
                _dataContext.SubmitChanges();
            }
            #endregion
        }

        /// <summary>
        /// Always stores the type as "Primary", whatever pPatient.InsuranceType holds, and does not
        /// retire any existing primary row. When InsuranceID is null, nothing is written and the
        /// method returns 0.
        /// </summary>
        public decimal InsertPatientInsuranceInfo(BO.Patient pPatient)
        {
            if (pPatient.InsuranceID != null)
            {
                tbl_Patient_Insurance_Info objtblPatientInsurance = new tbl_Patient_Insurance_Info();

                objtblPatientInsurance.N_Dependant_IDF = pPatient.ID;
                objtblPatientInsurance.N_Patient_IDF = pPatient.SubscriberID;

                objtblPatientInsurance.N_Insurance_IDF = pPatient.InsuranceID.Value;


                objtblPatientInsurance.VC_DependantRelationship = pPatient.SubscriberRelationship;
                objtblPatientInsurance.VC_Insurance_Type = "Primary";

                objtblPatientInsurance.VC_Policy_Num = pPatient.PolicyNum;
                objtblPatientInsurance.VC_Sub_Chart_Number = pPatient.SubScriberChartNumber;

                objtblPatientInsurance.VC_PatientName = pPatient.SubscriberName;

                objtblPatientInsurance.SDT_Effective_Date = pPatient.EffectiveDate;
                objtblPatientInsurance.SDT_Termination_Date = pPatient.TerminationDate;

                objtblPatientInsurance.SDT_Modified_ON = DateTime.Today;
                objtblPatientInsurance.N_Case_Num = 0;

                objtblPatientInsurance.VC_ModifiedBy_Id = pPatient.ModifiedByID;


                _dataContext.tbl_Patient_Insurance_Infos.InsertOnSubmit(objtblPatientInsurance);
                _dataContext.SubmitChanges();


                // The key is read from the entity after SubmitChanges, which fills the value back
                // in once the row is inserted.
                return objtblPatientInsurance.N_INS_ID;
            }

            return 0;
        }

        public void UpdateRelationShipInInsurance(BO.Patient pPatient)
        {
            // Picks a row by N_INS_ID only if it belongs to this patient and is still active and
            // undeleted. Otherwise no field changes, though SubmitChanges still runs.
            tbl_Patient_Insurance_Info _tbl_PatientInsurance = _dataContext.tbl_Patient_Insurance_Infos.Where(p => p.N_Dependant_IDF.Equals(pPatient.ID) && p.B_InActive == false && p.B_Is_Deleted == false && p.N_INS_ID == pPatient.PatientInsuranceInfoID).SingleOrDefault();
            if (_tbl_PatientInsurance != null)
            {
                _tbl_PatientInsurance.VC_DependantRelationship = pPatient.SubscriberRelationship;              
                _tbl_PatientInsurance.VC_ModifiedBy_Id = pPatient.ModifiedByID;
                // A null ModifiedON leaves the stored modified date as it is. A non-null value
                // goes through its string form and is parsed back by Convert.ToDateTime.
                if (pPatient.ModifiedON != null)
                {
                    _tbl_PatientInsurance.SDT_Modified_ON = Convert.ToDateTime(pPatient.ModifiedON.ToString());
                }

            }
            _dataContext.SubmitChanges();
        }

        /// <summary>
        /// Writes the copay, deductible, coinsurance and eligibility-check values onto the one
        /// active row chosen by PatientInsuranceInfoID. It changes nothing if that row is inactive,
        /// deleted or owned by another patient.
        /// </summary>
        public void UpdateInsuranceForInsuranceDetails(BO.Patient pPatient)
        {
            tbl_Patient_Insurance_Info _tbl_PatientInsurance = _dataContext.tbl_Patient_Insurance_Infos.Where(p => p.N_Dependant_IDF.Equals(pPatient.ID) && p.B_InActive == false && p.B_Is_Deleted == false && p.N_INS_ID == pPatient.PatientInsuranceInfoID).SingleOrDefault();
            if (_tbl_PatientInsurance != null)
            {
                _tbl_PatientInsurance.N_PCP_Copay = pPatient.PCPCopay;
                _tbl_PatientInsurance.N_Specialist_Copay = pPatient.SpecCopay;
                _tbl_PatientInsurance.N_Total_Deductible = pPatient.DeductibleAmt;
                _tbl_PatientInsurance.N_Remaining_Deductible = pPatient.DeductibleRemaining;
                _tbl_PatientInsurance.N_CoInsurance_Perc = pPatient.CoInsurance;
                _tbl_PatientInsurance.VC_ModifiedBy_Id = pPatient.ModifiedByID;
                _tbl_PatientInsurance.SDT_EligibilityCheckDate = pPatient.EligblityCheckDate;

                // Text copies of the same copay, deductible and coinsurance values go into the VC_
                // columns, so both the numeric and the text columns must be set together when
                // either changes.
                _tbl_PatientInsurance.VC_PCP_During_Hours = pPatient.PCPCopay.ToString();
                _tbl_PatientInsurance.VC_Specialist = pPatient.SpecCopay.ToString();
                _tbl_PatientInsurance.VC_InNetwork_Annual_Deductible = pPatient.DeductibleAmt.ToString();
                _tbl_PatientInsurance.VC_InNetwork = pPatient.CoInsurance.ToString();

                // As in UpdateRelationShipInInsurance, the modified date is replaced only when a
                // value is supplied.
                if (pPatient.ModifiedON != null)
                {
                    _tbl_PatientInsurance.SDT_Modified_ON = Convert.ToDateTime(pPatient.ModifiedON.ToString());
                }
            }
            _dataContext.SubmitChanges();
        }

        /// <summary>
        /// Returns the ID of an active, undeleted patient with this client and chart number, or 0
        /// when none matches. FirstOrDefault then gives null, and reading ID throws, which the
        /// catch turns into 0. The bare catch also turns any query or connection error into 0, so 0
        /// cannot tell "not found" from "failed".
        /// </summary>
        public decimal GetPatientIdFromChart(decimal ClientId, string sChartNo)
        {

            IQueryable<BO.Patient> v_Patient = (from a in _dataContext.tbl_Patients
                                                where a.N_Client_IDF.Equals(ClientId) && a.VC_Chart_Number.Equals(sChartNo) && a.B_Is_Deleted == false && a.B_Is_InActive == false
                                                select new BO.Patient()
                                                {
                                                    ID = a.N_Patient_ID

                                                });
            try
            {
                // ToList loads every match before the first is taken. With no ordering, a
                // duplicated chart number returns whichever row the database sends first.
                return v_Patient.ToList().FirstOrDefault().ID;
            }
            catch
            {
                return 0;
            }

        }

        #endregion
    }
}
