/*
 * Declares the token contract UserMaster implements; both checks return a nullable bool.
 */
using System;

namespace ERAReader.DAL.Interfaces
{
    public interface IUserMaster : IDisposable
    {
        void SetToken(string pAXClientId, string pUserId, string pToken);
        bool? IsLogin(string pAXClientId, string pUserId, string pToken, bool login);
        bool? IsTokenActive(string pAXClientId, string pUserId, string pToken);
    }
}
