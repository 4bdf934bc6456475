using ERAReader.BO;
using System;
using System.Collections.Generic;
using ERAReader.BO.Common;

namespace ERAReader.DAL.Interfaces
{
    /// <summary>
    /// Client type checks and provider info for a client.
    /// </summary>
    public interface IClientType : IDisposable
    {
        bool IsOpteli(decimal clientID);
        IList<ClientType> GetClientProviderInfo(decimal clientID);


    }
}
