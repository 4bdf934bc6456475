/*
 * Looks up the stored 837 claim record for a claim being read. Identifiers carried on a ClaimInfo
 * go to a stored procedure, and the ids from its first result row are written back onto that same
 * object, so callers read results from the object they passed in. When nothing matches or the call
 * fails, N_837RequestId and ClaimDetailsId are set to 0, and failures are rethrown.
 */
using System;
using ERAReader.DAL.DataAccess;
using ERAReader.BO;
using System.Data.SqlClient;
using ERAReader.DAL.Interfaces;
using System.Xml.Serialization;

namespace ERAReader.DAL
{
    public partial class Claim : IClaim837, IDisposable
    {
        public void Get837ClaimInfo(BO.ClaimInfo objres)
        {
            SqlConnection conn = new SqlConnection(DBDataContext.ConnectionString);
            
            try
            {                
                SqlCommand cmd = conn.CreateCommand();
                cmd.CommandType = System.Data.CommandType.StoredProcedure;                
                // Zero removes the command time limit, so a slow procedure blocks this call
                // instead of failing with a timeout.
                cmd.CommandTimeout = 0;

                SqlParameter ParamEmdeonTrackingNum = cmd.Parameters.Add("@EmdeonTracknum", System.Data.SqlDbType.VarChar);
                ParamEmdeonTrackingNum.Direction = System.Data.ParameterDirection.Input;
                ParamEmdeonTrackingNum.Value = objres.Emdeon_Tracking_Num;

                SqlParameter ParamType = cmd.Parameters.Add("@Type", System.Data.SqlDbType.VarChar);
                ParamType.Direction = System.Data.ParameterDirection.Input;
                ParamType.Value = objres.Response_File_Type;

                SqlParameter ParamClientId = cmd.Parameters.Add("@ClientId", System.Data.SqlDbType.Decimal);                
                ParamClientId.Direction = System.Data.ParameterDirection.Input;
                ParamClientId.Value = objres.ClientId;

                SqlParameter ParamN_837Cl_id = cmd.Parameters.Add("@ClmIndex", System.Data.SqlDbType.Decimal);
                ParamN_837Cl_id.Direction = System.Data.ParameterDirection.Input;
                ParamN_837Cl_id.Value = objres.ST_Ctrl_Num;

                SqlParameter ParamClmSubNo = cmd.Parameters.Add("@ClmSubNo", System.Data.SqlDbType.Decimal);
                ParamClmSubNo.Direction = System.Data.ParameterDirection.Input;
                ParamClmSubNo.Value = objres.N_837_Claim_Id;

                SqlParameter ParamISA_cntlno = cmd.Parameters.Add("@N_ISA_Ctrl_Num", System.Data.SqlDbType.Decimal);
                ParamISA_cntlno.Direction = System.Data.ParameterDirection.Input;
                ParamISA_cntlno.Value = objres.ISA_Ctrl_Num;

                cmd.CommandText = "prc_Get837ClmDetails_ForClmstatusReading";
                conn.Open();
                SqlDataReader oReade = cmd.ExecuteReader();

                if (oReade.HasRows)
                {
                    if (oReade.Read())
                    {
                        // Only the first row is used, and a null column becomes 0.
                        objres.N_837RequestId = (oReade["N_837Cl_Id"] != DBNull.Value) ? Convert.ToDecimal(oReade["N_837Cl_Id"]) : 0;
                        objres.N_837_Claim_Id = (oReade["N_837Det_Id"] != DBNull.Value) ? Convert.ToInt64(oReade["N_837Det_Id"]) : 0;
                    }
                }
                else
                {
                    // N_837_Claim_Id keeps the value that was sent.
                    objres.N_837RequestId = 0;
                    objres.ClaimDetailsId = 0;
                }
            }
            catch (Exception)
            {
                objres.N_837RequestId = 0;
                objres.ClaimDetailsId = 0;
                // The bare throw keeps the original stack trace while the two ids are left at 0
                // for a caller that catches it.
                throw;
            }
            finally
            {
                if (conn != null) { conn.Close(); }
            }
        }
    }
}
