/*
 * Looks up client records and client IDs in the database and maps the rows into BO.Client objects,
 * often filling only the one field the caller needs. Most lookups run LINQ to SQL queries through
 * a data context that is created in the constructor and kept until Dispose. GetClientList and
 * GetClientIdNPI instead call stored procedures over their own ADO.NET connection, which is
 * disposed in a finally block. Many lookups turn missing rows into defaults such as 0, an empty
 * string, false or an empty list.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using ERAReader.DAL.Interfaces;
using ERAReader.DAL.DataAccess;
using System.Data.Linq;
using ERAReader.BO;
using System.Data.SqlClient;
using System.Data;

namespace ERAReader.DAL
{
    public class Client : IClient, System.IDisposable
    {
        /// <summary>
        /// Shared by every LINQ lookup in this class; it is created once per instance and released
        /// only in Dispose.
        /// </summary>
        private readonly DBDataContext _dataContext;
        public Client()
        {
            // Uses the same connection string as the stored-procedure methods, so both access
            // paths reach the same database.
            _dataContext = new DBDataContext(DBDataContext.ConnectionString);
        }

        public void Dispose()
        {
            // After this call the LINQ lookups would run against a disposed context, so the
            // instance must not be used afterwards.
            _dataContext.Dispose();
        }

        public IList<BO.Client> GetClientList()
        {
            // This connection is independent of _dataContext and is disposed in the finally block
            // whether or not the read succeeds.
            SqlConnection connection = new SqlConnection(DBDataContext.ConnectionString);
            IList<BO.Client> _clientList = new List<BO.Client>();
            // If opening or reading throws, the exception is caught and the rows read so far are
            // returned, so an empty list can mean either no clients or a failed call.
            try
            {
                BO.Client _client;
                SqlCommand selectCommand = connection.CreateCommand();
                selectCommand.CommandType = CommandType.StoredProcedure;
                // A timeout of 0 lets the procedure run with no time limit.
                selectCommand.CommandTimeout = 0;
                selectCommand.CommandText = "prc_GetClient_For_ERAReader";
                connection.Open();
                SqlDataReader dr = selectCommand.ExecuteReader();
                if (dr.HasRows)
                {
                    while (dr.Read())
                    {
                        _client = new BO.Client();
                        // A null column falls back to a default: ClientID becomes 0, and the name
                        // and AX ID become empty strings.
                        _client.ClientID = dr["N_Client_ID"] != DBNull.Value ? Convert.ToDecimal(dr["N_Client_ID"]) : 0;
                        _client.ClientName = dr["VC_Client_Name"] != DBNull.Value ? Convert.ToString(dr["VC_Client_Name"]) : "";
                        _client.AX_Client_ID = dr["VC_AX_Client_ID"] != DBNull.Value ? Convert.ToString(dr["VC_AX_Client_ID"]) : "";
                        _clientList.Add(_client);
                    }
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                connection.Dispose();
            }
            return _clientList;
        }

        /// <summary>
        /// Function to get AX Client ID for the passed ClientID.
        /// </summary>
        /// <param name="pClientID">Client ID</param>
        /// <returns>AX Client ID</returns>
        public string GetClientAXID(decimal pClientID)
        {
            string lstrAXClientID = "";

            // The query is deferred and only reaches the database when ToList runs below.
            IQueryable<tbl_In_Client> queryResult = _dataContext.tbl_In_Clients.Where(p => p.N_Client_ID.Equals(pClientID));
            
            var _clientList = (from p in queryResult select new BO.Client { AX_Client_ID = p.VC_AX_Client_ID }).ToList();

            if (_clientList != null && _clientList.Count > 0)
            {
                // Only the first matching row is used; when nothing matches, the initial empty
                // string is returned.
                lstrAXClientID = _clientList[0].AX_Client_ID;
            }
            return lstrAXClientID;
        }

        /// <summary>
        /// Function to get Client details
        /// </summary>
        /// <param name="pClientID">Client ID</param>
        /// <param name="pLocation">Alternate Location ID</param>
        /// <returns>Client details</returns>
        public BO.Client GetClientById(string pClientID, decimal pLocation)
        {
            // A location of 0 reads the main client row; any other value reads that alternate
            // location of the client.
            if (pLocation == 0)
            {
                IQueryable<tbl_In_Client> queryResult = _dataContext.tbl_In_Clients.Where(p => p.N_Client_ID.Equals(pClientID));
                var _clientList = (from p in queryResult
                                   select new BO.Client
                                   {
                                       ClientID = p.N_Client_ID,
                                       ClientName = p.VC_Client_Name,
                                       Address1 = p.VC_Address_1,
                                       Address2 = p.VC_Address_2,
                                       City = p.VC_City,
                                       State = p.VC_State,
                                       ZipCode = p.VC_Zip_Code,
                                       Fax = p.VC_Fax,
                                       Phone1 = p.VC_Phone1,
                                       LocationCode = p.HF_Location,
                                       Disclaimer = p.VC_Disclaimer_Note,
                                       NPI = p.VC_NPI
                                   });
                // Yields null when no client row matches.
                return _clientList.ToList().FirstOrDefault();
            }
            else
            {
                // Both the client ID and the location ID must match on the same alternate-location
                // row.
                IQueryable<tbl_In_Client_Alternate_Location> queryResult = _dataContext.tbl_In_Client_Alternate_Locations.Where(p => p.N_Client_IDF.Equals(pClientID) && p.N_ALOC_ID.Equals(pLocation));
                // The client name always comes from the main client table; the
                // alternate-location row supplies the address, location and NPI.
                var _clientList = (from p in queryResult
                                   join c in _dataContext.tbl_In_Clients on p.N_Client_IDF equals c.N_Client_ID
                                   select new BO.Client
                                   {
                                       // The inner join only produces rows whose N_Client_IDF
                                       // matched a client ID. Disclaimer is not mapped in this
                                       // branch, so it keeps the BO.Client default.
                                       ClientID = p.N_Client_IDF.Value,
                                       ClientName = c.VC_Client_Name,
                                       Address1 = p.VC_Address_1,
                                       Address2 = p.VC_Address_2,
                                       City = p.VC_City,
                                       State = p.VC_State,
                                       ZipCode = p.VC_Zip_Code,
                                       Fax = p.VC_Fax,
                                       Phone1 = p.VC_Phone1,
                                       LocationCode = p.VC_Location_Code,
                                       NPI = p.VC_NPI
                                   });
                return _clientList.ToList().FirstOrDefault();
            }
        }

        /// <summary>
        /// Gets Chart Auto Gen for a client
        /// </summary>
        /// <param name="pClientID">Client ID</param>
        /// <returns>True if the chart number is auto generated</returns>
        public bool IsChartNumberAutoGenerated(string pClientID)
        {
            IQueryable<tbl_In_Client> queryResult = _dataContext.tbl_In_Clients.Where(p => p.N_Client_ID.Equals(pClientID));

            var _clientList = (from p in queryResult
                               select new BO.Client { IsChartAutoGen = p.B_Is_Chart_Auto });
            bool isAutoGenerated = false;
            // The result is false when no row exists or B_Is_Chart_Auto is null; it is true only
            // when the stored flag is true.
            if (_clientList.ToList().FirstOrDefault() != null && _clientList.ToList().FirstOrDefault().IsChartAutoGen != null)
            {
                isAutoGenerated = _clientList.ToList().FirstOrDefault().IsChartAutoGen.Value;
            }
            return isAutoGenerated;
        }
        
        /// <summary>
        /// Loacation.
        /// </summary>
        /// <param name="pClientID">Client ID</param>
        /// <returns>List of Locations</returns>
        public IList<BO.Client> GetLocation(string pClientID)
        {
            // Only rows flagged active and not deleted are included. Each result carries just
            // LocationCode and Facility, and its other fields keep their defaults.
            IQueryable<tbl_Location> queryResult = _dataContext.tbl_Locations.Where(p => p.N_ClientIDF.Equals(pClientID) && p.B_Is_Active.Equals(1) && p.B_Is_Deleted.Equals(0));
            var _clientList = (from p in queryResult
                               select new BO.Client
                               {
                                   LocationCode = p.VC_LocationCode,
                                   Facility = p.VC_Facility_Code
                               });
            return _clientList.ToList();
        }


        public decimal GetClientIdFromTaxid(string taxId)
        {
            IQueryable<tbl_In_Client> queryResult = _dataContext.tbl_In_Clients.Where(p => p.VC_Tax_ID.Equals(taxId));

            var _clientList = (from a in queryResult
                               select new BO.Client { ClientID = a.N_Client_ID });

            decimal clientID;
            try
            {
                // With no matching tax ID, FirstOrDefault yields null and reading ClientID throws;
                // the catch turns that into 0. If several clients share the tax ID, the first row
                // returned is used.
                clientID = _clientList.ToList().FirstOrDefault().ClientID;
            }
            catch
            {
                clientID = 0;
            }
            return clientID;
        }

        /// <summary>
        /// Uses the same pattern as GetClientIdFromTaxid, but searches the provider-insurance
        /// settings by tax ID.
        /// </summary>
        public decimal GetClientIdFromProviderInsranceSetting(string taxId)
        {
            IQueryable<tbl_In_Client_ProviderInsurance> queryResult = _dataContext.tbl_In_Client_ProviderInsurances.Where(p => p.VC_Tax_ID.Equals(taxId));

            var _clientList = (from a in queryResult
                               select new BO.Client { ClientID = a.N_Client_Idf ?? 0 });

            decimal clientID;
            try
            {
                clientID = _clientList.ToList().FirstOrDefault().ClientID;
            }
            catch
            {
                clientID = 0;
            }
            return clientID;
        }

        public decimal GetClientIdNPI(string NPI)
        {
            // As in GetClientList, this method opens its own connection and disposes of it in
            // finally.
            SqlConnection connection = new SqlConnection(DBDataContext.ConnectionString);
            decimal _clientID = 0;

            // Any exception leaves _clientID at 0, so 0 covers no match, a null ID and a failed
            // call alike.
            try
            {

                SqlCommand selectCommand = connection.CreateCommand();
                selectCommand.CommandType = CommandType.StoredProcedure;

                // The NPI is sent as a VarChar parameter rather than being written into the
                // command text.
                SqlParameter _pa = selectCommand.Parameters.Add("@NPI", SqlDbType.VarChar);
                _pa.Direction = ParameterDirection.Input;
                _pa.Value = NPI;

                selectCommand.CommandText = "prc_ClientIDByNPI";
                connection.Open();
                SqlDataReader dr = selectCommand.ExecuteReader();
                if (dr.HasRows)
                {
                    // Only the first returned row is read; a null ClientID column yields 0.
                    if (dr.Read())
                    {
                        _clientID = dr["ClientID"] != DBNull.Value ? Convert.ToDecimal(dr["ClientID"]) : 0;
                    }
                }
                else
                {
                    _clientID = 0;
                }
            }
            catch
            {
            }
            finally
            {
                connection.Dispose();
            }
            return _clientID;

        }

        /// <summary>
        /// Searches the provider settings by tax ID; a null client reference becomes 0, as in the
        /// insurance variant.
        /// </summary>
        public decimal GetClientIdFromProviderSetting(string taxId)
        {
            IQueryable<tbl_In_Client_Provider> queryResult = _dataContext.tbl_In_Client_Providers.Where(p => p.VC_Tax_ID.Equals(taxId));

            var _clientList = (from a in queryResult
                               select new BO.Client { ClientID = a.N_Client_IDF ?? 0 });

            decimal clientID;
            try
            {
                clientID = _clientList.ToList().FirstOrDefault().ClientID;
            }
            catch
            {
                clientID = 0;
            }
            return clientID;
        }

        public bool IsClientNPI(decimal ClientID, string lstrNPI)
        {
            // The client ID and the NPI must both match on the same client row.
            IQueryable<tbl_In_Client> queryResult = _dataContext.tbl_In_Clients.Where(p => p.N_Client_ID.Equals(ClientID) && p.VC_NPI.Equals(lstrNPI));

            var _clientList = (from a in queryResult
                               select new BO.Client { ClientID = a.N_Client_ID });

            bool _isValid = false;
            // Any match at all, one row or several, yields true.
            if (_clientList.ToList().Count >0)
            {
                _isValid = true;
            }
            return _isValid;
        }
    }
}
