/*
 * Patient account data access: a LINQ sum of a patient's payment rows through the shared
 * _dataContext, a stored-procedure write of one appointment's copay and patient amounts, a patient
 * lookup by client and chart number, a resend request, and a paged account status built from three
 * result sets. All but the LINQ sum and the lookup open their own SqlConnection from
 * DBDataContext.ConnectionString and close it in finally. GetPatientAccountStatus passes each
 * claim row to LoadPatientTrackerInfo, so that helper's column names must match the columns the
 * status procedure returns in its second result set.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using ERAReader.BO;
using ERAReader.DAL.Converters;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;

namespace ERAReader.DAL
{
    public partial class Patient : IPatient, IDisposable
    {
        /// <summary>
        /// Adds up N_Amount over every account row of this client and patient whose VC_Payment_Type
        /// is "PP". With no matching rows the loop never runs and the result is 0. For example,
        /// rows of 20.00 and 35.50 give 55.50.
        /// </summary>
        public decimal GetPatientAccountBalance(decimal ClientID,int PatientID,DateTime DOApp)
        {
            decimal accbalance = 0;
            IQueryable<Appointment> accountAmounts;
            // This only builds the query. It runs against the database when ToList is called
            // below. Each row is projected into an Appointment so that its AccountBalance carries
            // the row's amount.
            accountAmounts = _dataContext.tbl_Patient_Accounts.Where(a => a.N_Client_ID == ClientID && a.N_Patient_ID == PatientID && a.VC_Payment_Type=="PP")
                 .Select(a => new Appointment()
                 {
                     AccountBalance = a.N_Amount
                 });

            if (accountAmounts != null)
            {
                foreach (Appointment account in accountAmounts.ToList())
                {
                    // If AccountBalance is null, Convert.ToDecimal of a null object yields 0, so
                    // such a row adds nothing to the total.
                    accbalance = accbalance + Convert.ToDecimal(account.AccountBalance);
                }
 
            }
            return accbalance;
        }
        /// <summary>
        /// Sends one appointment's copay required, paid and waived amounts and its patient paid and
        /// waived amounts to SP_Patient_Account. With them go the client, patient and appointment
        /// IDs, the appointment date as the transaction date, and the creating user.
        /// </summary>
        public void InsertUpdate_PatientAccount(Appointment _objApp)
        {
            using (SqlConnection con = new SqlConnection(DBDataContext.ConnectionString))
            {
                try
                {
                    SqlCommand cmd = new SqlCommand();
                    cmd.Connection = con;
                    cmd.CommandType = CommandType.StoredProcedure;
                    cmd.CommandText = "SP_Patient_Account";

                    con.Open();
                    // AddWithValue infers each SQL type from the .NET value. So the property types
                    // on Appointment decide how each amount, ID and date is sent.
                    cmd.Parameters.AddWithValue("@N_Client_ID", _objApp.ClientID);
                    cmd.Parameters.AddWithValue("@N_Patient_ID", _objApp.PatientID);
                    cmd.Parameters.AddWithValue("@N_Appointment_ID", _objApp.AppointmentID);
                    cmd.Parameters.AddWithValue("@C_Amount", _objApp.CoPayRequired);
                    cmd.Parameters.AddWithValue("@CP_Amount", _objApp.CoPayPaid);
                    cmd.Parameters.AddWithValue("@CW_Amount", _objApp.CoPayWaived);
                    cmd.Parameters.AddWithValue("@PP_Amount", _objApp.PatientPaid);
                    cmd.Parameters.AddWithValue("@PW_Amount", _objApp.PatientWaived);
                    cmd.Parameters.AddWithValue("@SDT_TransDate", _objApp.AppDate);
                    cmd.Parameters.AddWithValue("@VC_Trans_By", _objApp.CreatedBy);
                    cmd.ExecuteNonQuery();
                }
                catch (Exception)
                {
                    // The bare throw keeps the original stack trace. The finally block still
                    // closes the connection before the exception reaches the caller.
                    throw;
                }
                finally
                {
                    if (con !=null)
                    {
                        con.Close();
                    }
                }
            }
        }
        /// <summary>
        /// Delegates the lookup to PatientConverter.ToModel with the shared data context. Client ID
        /// and chart number are both passed as strings.
        /// </summary>
        public BO.Patient GetPatient(string ClientID, string ChartNumber)
        {
            return PatientConverter.ToModel(_dataContext, ClientID, ChartNumber);
        }
        /// <summary>
        /// Runs prc_ReSendPatient for one patient. It returns true when the procedure completes and
        /// false on any exception, so callers learn only success or failure, never the cause.
        /// </summary>
        public bool ResendPatient(decimal patientID, int clientID)
        {
            using (SqlConnection myConnection = new SqlConnection(DBDataContext.ConnectionString))
            {
                try
                {
                    SqlCommand myCommand = myConnection.CreateCommand();
                    
                    myCommand.CommandType = System.Data.CommandType.StoredProcedure;

                    myCommand.Parameters.Add("@ClientID", System.Data.SqlDbType.Decimal).Value = clientID;
                    myCommand.Parameters.Add("@PatientID", System.Data.SqlDbType.Int).Value = patientID;
                    myCommand.CommandText = "prc_ReSendPatient";
                    myConnection.Open();
                    myCommand.ExecuteNonQuery();
                }
                catch (Exception)
                {
                    return false;
                }
                finally
                {
                    if (myConnection != null)
                    {
                        myConnection.Close();
                    }
                }
            }
            return true;
        }
        /// <summary>
        /// Loads one page of a patient's claims plus account totals. The procedure must return
        /// totals in table 0, claim rows in table 1 and the account balance in table 2. Row and
        /// page counts come back through the two output parameters.
        /// </summary>
        public PatientAccountStatus GetPatientAccountStatus(decimal ClientId, decimal PatientID, short PageNumber, short PageSize)
        {
            DataSet getPATNTACSTAT = new DataSet();
            using (SqlConnection myConnection = new SqlConnection(DBDataContext.ConnectionString))
            {
                PatientAccountStatus objPatientAccountStatus = new PatientAccountStatus();
                try
                {
                    SqlCommand myCommand = myConnection.CreateCommand();
                    // A CommandTimeout of 0 lets the command wait without any time limit.
                    myCommand.CommandTimeout = 0;
                    myCommand.CommandType = CommandType.StoredProcedure;
                    //InParameters
                    SqlParameter param = myCommand.Parameters.Add("@ClientId", SqlDbType.Int);
                    param.Direction = ParameterDirection.Input;
                    param.Value = ClientId;
                    SqlParameter para = myCommand.Parameters.Add("@PatientId", SqlDbType.Int);
                    para.Direction = ParameterDirection.Input;
                    para.Value = PatientID;
                    SqlParameter para1 = myCommand.Parameters.Add("@prmPageSize", SqlDbType.Int);
                    para1.Direction = ParameterDirection.Input;
                    para1.Value = PageSize;
                    SqlParameter para2 = myCommand.Parameters.Add("@prmPageNumber", SqlDbType.Int);
                    para2.Direction = ParameterDirection.Input;
                    para2.Value = PageNumber;
                    SqlParameter para3 = myCommand.Parameters.Add("@prmTotalRows", SqlDbType.Int);
                    para3.Direction = ParameterDirection.Output;
                    SqlParameter para4 = myCommand.Parameters.Add("@prmTotalPages", SqlDbType.Int);
                    para4.Direction = ParameterDirection.Output;
                    myCommand.CommandText = "prc_s_PatientAccountStatus";
                    myConnection.Open();
                    // Fill adds one DataTable per result set, in the order the procedure returns
                    // them, which is what the fixed indexes 0, 1 and 2 below depend on.
                    SqlDataAdapter adp = new SqlDataAdapter(myCommand);
                    adp.Fill(getPATNTACSTAT);
                    if (getPATNTACSTAT.Tables.Count > 0)
                    {
                        if (getPATNTACSTAT.Tables[1].Rows.Count > 0)
                        {
                            // Each claim row becomes a PatientTracker appended to the result,
                            // keeping the procedure's row order.
                            foreach (DataRow reader in getPATNTACSTAT.Tables[1].Rows)
                            {
                                PatientTracker perDetails = LoadPatientTrackerInfo(reader);
                                objPatientAccountStatus.Add(perDetails);
                            }

                        }
                        if (getPATNTACSTAT.Tables[2].Rows.Count > 0)
                        {
                            // Each pass overwrites the same field, so if several rows come back
                            // only the last row's AccountBalance remains. A null value becomes 0.
                            foreach (DataRow accbalrdr in getPATNTACSTAT.Tables[2].Rows)
                            {
                                objPatientAccountStatus.appAccoutnBalance = accbalrdr["AccountBalance"] != DBNull.Value ? Convert.ToDecimal(accbalrdr["AccountBalance"]) : 0;
                            }
                        }
                        if (getPATNTACSTAT.Tables[0].Rows.Count > 0)
                        {
                            // As with the balance table, every pass overwrites the same fields, so
                            // the last totals row wins. Null columns become 0.
                            foreach (DataRow reader in getPATNTACSTAT.Tables[0].Rows)
                            {
                                objPatientAccountStatus.billedInsuranceCount = reader["Billedtoinsurance"] != DBNull.Value ? Convert.ToDecimal(reader["Billedtoinsurance"]) : 0;
                                objPatientAccountStatus.claimsCompleteCount = reader["ClaimsCompleted"] != DBNull.Value ? Convert.ToDecimal(reader["ClaimsCompleted"]) : 0;
                                objPatientAccountStatus.openClaimsCount = reader["OpenClaims"] != DBNull.Value ? Convert.ToDecimal(reader["OpenClaims"]) : 0;
                                objPatientAccountStatus.claimsStatementCount = reader["ClaimPatientStatement"] != DBNull.Value ? Convert.ToDecimal(reader["ClaimPatientStatement"]) : 0;
                                objPatientAccountStatus.totalCharges = reader["Charge"] != DBNull.Value ? Convert.ToDecimal(reader["Charge"]) : 0;
                                objPatientAccountStatus.totalPayments = reader["Payments"] != DBNull.Value ? Convert.ToDecimal(reader["Payments"]) : 0;
                                objPatientAccountStatus.totalPateintBalance = reader["Balance"] != DBNull.Value ? Convert.ToDecimal(reader["Balance"]) : 0;
                                // The same Balance column fills both totalPateintBalance and
                                // appPatientBalance, so the two always hold equal values.
                                objPatientAccountStatus.appPatientBalance = reader["Balance"] != DBNull.Value ? Convert.ToDecimal(reader["Balance"]) : 0;
                            }
                        }
                        // Output parameter values are read only after Fill has consumed every
                        // result set, which is when SQL Server makes them available.
                        objPatientAccountStatus.TotalRows = Convert.ToInt32(para3.Value);
                        objPatientAccountStatus.TotalPages = Convert.ToInt32(para4.Value);
                    }
                }

                catch (Exception e)
                {

                    // The exception goes on to the caller after the finally block closes the
                    // connection.
                    throw e;
                }
                finally
                {
                    if (myConnection != null)
                    {
                        myConnection.Close();
                    }
                }
                return objPatientAccountStatus;
            }
        }
        /// <summary>
        /// Maps one claim row to a PatientTracker. Null numeric columns become 0, and a null DOS
        /// becomes the current local time, so a missing date of service looks like today.
        /// </summary>
        private PatientTracker LoadPatientTrackerInfo(DataRow objReader)
        {
            PatientTracker objDetailList = new PatientTracker()
            {
                claimID = objReader["CLAIM_NO"] != DBNull.Value ? Convert.ToDecimal(objReader["CLAIM_NO"]) : 0,
                charge = objReader["Charge"] != DBNull.Value ? Convert.ToDecimal(objReader["Charge"]) : 0,
                payments = objReader["Payments"] != DBNull.Value ? Convert.ToDecimal(objReader["Payments"]) : 0,
                patientBalance = objReader["Balance"] != DBNull.Value ? Convert.ToDecimal(objReader["Balance"]) : 0,
                status = objReader["StatusID"] != DBNull.Value ? Convert.ToInt32(objReader["StatusID"]) : 0,
                dos = objReader["DOS"] != DBNull.Value ? Convert.ToDateTime(objReader["DOS"]) : DateTime.Now
            };
            return objDetailList;
        }

    }
}
