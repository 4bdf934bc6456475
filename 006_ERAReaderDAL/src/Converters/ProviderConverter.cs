/*
 * Turns LINQ to SQL provider rows into business-object Provider lists. One overload takes an
 * existing query of client providers, copies every field and removes repeats. The other reads the
 * whole referring-provider table from the given data context and sorts it by last name.
 */
using System.Collections.Generic;
using System.Data.Linq;
using System.Linq;
using ERAReader.BO;
using ERAReader.DAL.DataAccess;

namespace ERAReader.DAL.Converters
{
    using Provider = global::ERAReader.BO.Provider;
    ///<summary>
    /// This class contains the methods to convert data access objects Provider to business objects. 
    ///</summary>
    public class ProviderConverter {
        internal static List<Provider> ToModel(IQueryable<tbl_In_Client_Provider> pProvider) {
            // Name joins the last and first names with a comma: Smith and Ann give "Smith, Ann".
            var providers = pProvider.Select(p => new Provider() {
                ID = p.N_PRO_ID,
                ClientID = p.N_Client_IDF,
                FirstName = p.VC_First_Name,
                LastName = p.VC_Last_Name,
                Salutation = p.VC_Salutation,
                Name = p.VC_Last_Name + ", " + p.VC_First_Name,
                DateFrom=p.SDT_DateFrom,
                DateTo=p.SDT_DateTo,
                Credentials=p.VC_Credentials
            });
            // Distinct drops repeated providers, and ToList then runs the query.
            return providers.Distinct().ToList();
        }

        internal static List<Provider> ToModel(DBDataContext _dataContext){
            Table<tbl_In_Client_ReferringProvider> referringProviders = _dataContext.tbl_In_Client_ReferringProviders;
            // Name is uppercased here: Smith and Ann give "SMITH, ANN".
            var providers = referringProviders.Select(p => new Provider() {
                ID = p.ID,
                FirstName = p.FirstName,
                LastName = p.LastName,
                Name = p.LastName.ToUpper() + ", " + p.FirstName.ToUpper()
            });
            // The sort uses LastName as stored, not the uppercased Name.
            return providers.OrderBy(x => x.LastName).ToList();
        }
    }
}
