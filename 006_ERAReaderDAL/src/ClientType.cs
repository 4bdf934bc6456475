using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.DAL.Interfaces;
using ERAReader.BO;
using ERAReader.DAL.DataAccess;
using System.Data.SqlClient;
using System.Data;

namespace ERAReader.DAL
{
    /// <summary>
    /// Identify list of clients used for Ixtavio.
    /// </summary>
    public class ClientType : IClientType, IDisposable
    {
        /// <summary>
        /// Opened once per instance and used only by GetClientProviderInfo, so the instance must be
        /// disposed to release it.
        /// </summary>
        private readonly DBDataContext _dataContext;

        public ClientType()
        {
            _dataContext = new DBDataContext(DBDataContext.ConnectionString);
        }

        public void Dispose()
        {
            _dataContext.Dispose();
        }

        /// <summary>
        /// Identify client is ixtavio based on client ID
        /// </summary>
        /// <param name="clientID"></param>
        /// <returns>true/false. True, if client is ixtavio and false if not found</returns>
        public bool IsIxtavio(decimal clientID)
        {
            SqlConnection oSSSqlConnection = new SqlConnection(DBDataContext.ConnectionString);
            // Stays null when the procedure returns no rows, which makes the check below return
            // false.
            string ixtavioClient = null;
            try
            {
                SqlCommand oSSSqlCommand = oSSSqlConnection.CreateCommand();

                //Set timeout to infinite so that server doesnott hand
                oSSSqlCommand.CommandTimeout = 0;

                // Procedure to execute the command.
                oSSSqlCommand.CommandType = CommandType.StoredProcedure;

                // In parameter
                SqlParameter prmClientId = oSSSqlCommand.Parameters.Add("@prmClientId", SqlDbType.Decimal);
                prmClientId.Direction = ParameterDirection.Input;
                prmClientId.Value = Convert.ToString(clientID);               

                //Set command text to the SqlCommand.
                oSSSqlCommand.CommandText = "prc_GetClientType";

                //Open the connection.
                oSSSqlConnection.Open();

                //Create a datareader.
                SqlDataReader reader = oSSSqlCommand.ExecuteReader();

                // Every row overwrites the previous value, so with several rows only the last
                // ClientType decides the result.
                while (reader.Read())
                {
                    // A database null becomes an empty string and therefore counts as not Ixtavio.
                    ixtavioClient = reader["ClientType"] != DBNull.Value ? reader["ClientType"].ToString() : "";
                }

                // Exact, case-sensitive match; any other spelling or surrounding spaces return
                // false.
                if (ixtavioClient == "Ixtavio")
                {
                    return true;
                }
                else
                {
                    return false;
                }
                
            }
            catch (Exception)
            {
                throw;
            }
            finally
            {
                // Runs on both return paths and on rethrown errors, so the connection is never
                // left open by this method.
                if (oSSSqlConnection != null) { oSSSqlConnection.Close(); }
            }            
        }

        public IList<BO.ClientType> GetClientProviderInfo(decimal clientID)
        {
            // Yields an empty list when no client matches the ID; duplicate IDs give one entry
            // each.
            var clientRules = _dataContext.tbl_In_Clients.Where(x => x.N_Client_ID.Equals(clientID)).Select(c => new BO.ClientType()
            {
                Taxonomy = c.VC_Speciality_Taxonomy,
                zip = c.VC_Zip_Code
            });

            // ToList runs the query now, while the data context is still alive.
            return clientRules.ToList<BO.ClientType>();
        }
    }
}
