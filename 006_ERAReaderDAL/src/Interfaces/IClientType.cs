/*
 * Declares a disposable lookup that tests a client id and lists that client's provider records as
 * ClientType items.
 */
using ERAReader.BO;
using System;
using System.Collections.Generic;
using ERAReader.BO.Common;

namespace ERAReader.DAL.Interfaces
{
    using ClientType = global::ERAReader.BO.ClientType;
    public interface IClientType : IDisposable
    {
        bool IsIxtavio(decimal clientID);
        IList<ClientType> GetClientProviderInfo(decimal clientID);


    }
}
