/*
 * Reads provider records through a LINQ to SQL data context and turns them into BO.Provider
 * objects. One DBDataContext is created per Provider instance and shared by every query, so the
 * instance should be disposed once the caller is done with it. Assigned providers are joined to
 * their client rows to pick up client-level fields, while referring providers come from a separate
 * table. Some methods build the objects inline in the query; others pass rows, or the context
 * itself, to ProviderConverter for mapping.
 */
using System;
using System.Collections.Generic;
using System.Data.Linq;
using System.Linq;
using ERAReader.DAL.Interfaces;
using ERAReader.DAL.Converters;
using ERAReader.BO;
using ERAReader.DAL.DataAccess;



namespace ERAReader.DAL
{
    public class Provider: IProvider, IDisposable
    {
        /// <summary>
        /// Owned by this instance and reused by every method, so all queries from one Provider
        /// share the same context until Dispose.
        /// </summary>
        readonly DBDataContext _dataContext;

        public Provider()
        {
            // The connection string comes from the static DBDataContext.ConnectionString property,
            // so every instance connects to the same database.
            _dataContext = new DBDataContext(DBDataContext.ConnectionString);
        }

        public void Dispose()
        {
                // Releases the shared context; the queries below all depend on it.
                _dataContext.Dispose();
        }

        /// <summary>
        /// Get list of Assigned providers associated to Client
        /// </summary>
        /// <param name="ClientID"></param>
        /// <returns></returns>
        public IList<BO.Provider> GetAssignedProvider(string ClientID)
        {
            IList<BO.Provider> providerIList = new List<BO.Provider>();
            // An empty ClientID means no client filter: every provider with a matching client row
            // is returned. A null ClientID is not equal to "" and goes to the else branch, where
            // Convert.ToDecimal(null) yields 0.
            if(ClientID == "")
            {
                // The join is an inner join, so a provider row whose N_Client_IDF has no matching
                // client row is left out. IsDefault is not set in this branch and keeps its
                // default value.
                providerIList = (from p in _dataContext.tbl_In_Client_Providers join cl in _dataContext.tbl_In_Clients
                                     on p.N_Client_IDF equals cl.N_Client_ID
                                 select new BO.Provider
                                 {
                                     ID = p.N_PRO_ID,
                                     ClientID = p.N_Client_IDF,
                                     FirstName = p.VC_First_Name,
                                     LastName = p.VC_Last_Name,
                                     Salutation = p.VC_Salutation,
                                     Name = p.VC_Last_Name + ", " + p.VC_First_Name +"-[" + (p.VC_Code == null ? "" : p.VC_Code) + "]",
                                     DateFrom = p.SDT_DateFrom,
                                     DateTo = p.SDT_DateTo,
                                     Credentials = p.VC_Credentials,
                                     AX_ClientID = cl.VC_AX_Client_ID,
                                     Code = p.VC_Code == null ? "":p.VC_Code,
                                     CLIANum = cl.VC_CLIA,
                                 }).ToList<BO.Provider>();
            }
            else
            {
                // ClientID is parsed to decimal for the comparison; a non-numeric string makes
                // Convert.ToDecimal throw a FormatException.
                providerIList = (from p in _dataContext.tbl_In_Client_Providers
                                 join cl in _dataContext.tbl_In_Clients
                                 on p.N_Client_IDF equals cl.N_Client_ID
                                 where p.N_Client_IDF.Equals(Convert.ToDecimal(ClientID))
                                 select new BO.Provider
                              {
                                  ID = p.N_PRO_ID,
                                  ClientID = p.N_Client_IDF,
                                  FirstName = p.VC_First_Name,
                                  LastName = p.VC_Last_Name,
                                  Salutation = p.VC_Salutation,
                                  Name = p.VC_Last_Name + ", " + p.VC_First_Name +"-[" + (p.VC_Code == null ? "" : p.VC_Code) + "]",
                                  DateFrom = p.SDT_DateFrom,
                                  DateTo = p.SDT_DateTo,
                                  Credentials = p.VC_Credentials,
                                  AX_ClientID = cl.VC_AX_Client_ID,
                                  IsDefault = p.IsDefault,
                                  Code = p.VC_Code == null ? "":p.VC_Code,
                                  CLIANum = cl.VC_CLIA,
                              }).ToList<BO.Provider>();
            }

            return providerIList;
        }

        public IList<BO.Provider> GetFilteredAssignedProviders(string ClientID, string term, string type)
        {
            IList<BO.Provider> providerIList = new List<BO.Provider>();
            // Keeps the providers of the given client whose first or last name starts with term,
            // and maps the rows with ProviderConverter.ToModel.
            providerIList = ProviderConverter.ToModel
                            (
                                _dataContext.tbl_In_Client_Providers.Where(p => p.N_Client_IDF.Equals(ClientID) && (p.VC_First_Name.StartsWith(term) || p.VC_Last_Name.StartsWith(term)))
                            );
            return providerIList;
        }

        public BO.Provider GetProviderById(string ProviderID)
        {
            // The query is only built here; it runs when ToList is called below.
            IQueryable<tbl_In_Client_Provider> providers = _dataContext.tbl_In_Client_Providers.Where(p => p.N_PRO_ID.Equals(ProviderID));
            IQueryable<BO.Provider> provider = (from p in providers
                                                         select new BO.Provider
                                                         {
                                                             ID = p.N_PRO_ID,
                                                             ClientID = p.N_Client_IDF,
                                                             FirstName = p.VC_First_Name,
                                                             LastName = p.VC_Last_Name,
                                                             Salutation = p.VC_Salutation,
                                                             Name = p.VC_Last_Name + ", " + p.VC_First_Name +"-[" + (p.VC_Code == null ? "" : p.VC_Code) + "]",
                                                             Code = p.VC_Code == null ? "" : p.VC_Code
                                                         });
            // Loads every matching row and returns the first, or null when no provider has this
            // ID.
            return provider.ToList().FirstOrDefault<BO.Provider>();
        }

        /// <summary>
        /// Get Referring Provider by Id
        /// </summary>
        /// <returns></returns>
        public BO.Provider GetRefProviderById(string refProviderID)
        {
            // Referring providers live in their own table, and only their names are mapped. Name
            // has no code suffix here, e.g. "Smith, Ann".
            IQueryable<tbl_In_Client_ReferringProvider> refProvider = _dataContext.tbl_In_Client_ReferringProviders.Where(p => p.ID.Equals(refProviderID));
            IQueryable<BO.Provider> provider = (from p in refProvider
                                                          select new BO.Provider
                                                          {
                                                              FirstName = p.FirstName,
                                                              LastName = p.LastName,
                                                              Name = p.LastName + ", " + p.FirstName,
                                                          });
            return provider.ToList().FirstOrDefault<BO.Provider>();

        }

        /// <summary>
        /// Get list of Referring Providers
        /// </summary>
        /// <returns></returns>
        public IList<BO.Provider> GetReferringProvider()
        {
            IList<BO.Provider> providerIList = new List<BO.Provider>();
            // The converter receives the whole data context, so it decides which
            // referring-provider rows to load.
            providerIList = ProviderConverter.ToModel(_dataContext);
            return providerIList;
        }

		public decimal GetProviderIdFromNPI(decimal ClientID, string ProviderNPI)
        {

            // Finds the provider ID whose client and NPI both match. When nothing matches,
            // FirstOrDefault on a decimal sequence returns 0, so callers get 0 rather than null.
            decimal ProvID = _dataContext.tbl_In_Client_Providers.Where(a => a.N_Client_IDF.Equals(ClientID) && a.VC_NPI.Equals(ProviderNPI)).Select(a => a.N_PRO_ID).FirstOrDefault();
            return ProvID;
        }
    }
}
