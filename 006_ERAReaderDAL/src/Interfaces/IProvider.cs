/*
 * Declares disposable provider lookups: assigned providers for a client, optionally filtered by
 * term and type, and one provider or referring provider by id. It also lists all referring
 * providers and finds a provider id from an NPI within a client.
 */
using ERAReader.BO;
using System;
using System.Collections.Generic;
using ERAReader.BO.Common;



namespace ERAReader.DAL.Interfaces
{
    using Provider = global::ERAReader.BO.Provider;
    public interface IProvider : IDisposable
    {
        
        IList<Provider> GetAssignedProvider(string ClientID);
        IList<Provider> GetFilteredAssignedProviders(string ClientID, string term, string type);
        Provider GetProviderById(string ProviderID);
        Provider GetRefProviderById(string refProviderID);

        IList<Provider> GetReferringProvider();

        decimal GetProviderIdFromNPI(decimal ClientID, string ProviderNPI);

    }
}
