/*
 * Stores and checks per-user login tokens in tbl_User_Masters through one LINQ to SQL
 * DBDataContext, created in the constructor and released by Dispose. Each user is found by client
 * code and login id. SetToken writes the token and login time, and the two checks compare the
 * token and the age of that login time against a 60-minute window.
 */
using System;
using System.Linq;
using ERAReader.DAL.DataAccess;
using ERAReader.DAL.Interfaces;

namespace ERAReader.DAL
{
    public class UserMaster : IUserMaster
    {
        private readonly DBDataContext _dataContext;

        public UserMaster()
        {
            _dataContext = new DBDataContext(DBDataContext.ConnectionString);
        }

        public void Dispose()
        {
            _dataContext.Dispose();
        }

        /// <summary>
        /// Stores the token and login time on the user matched by client code and login id (a new
        /// user row when none matches).
        /// </summary>
        public void SetToken(string pAXClientId, string pUserId, string pToken)
        {
            // SingleOrDefault throws if more than one row matches the client code and login id.
            var entity = _dataContext.tbl_User_Masters.SingleOrDefault(p => p.VC_Code.Equals(pAXClientId) && p.VC_Login_ID.Equals(pUserId));
            if (entity != null)
            {
                entity.VC_Token = pToken;
                entity.SDT_Login = DateTime.Now;
            }
            else
            {
                entity = new tbl_User_Master { VC_Code = pAXClientId, VC_Login_ID = pUserId };
                _dataContext.tbl_User_Masters.InsertOnSubmit(entity);
                entity.VC_Token = pToken;
                entity.SDT_Login = DateTime.Now;
            }
            // One SubmitChanges persists either the update or the new row.
            _dataContext.SubmitChanges();
        }

        /// <summary>
        /// Returns null when no user or no stored token exists, and a matching token gives true and
        /// refreshes the login time. With a different token, it gives false when login is false or
        /// the last login is under 60 minutes old, and true otherwise. For example, with login
        /// true, a last login 30 minutes ago gives false and one 90 minutes ago gives true.
        /// </summary>
        public bool? IsLogin(string pAXClientId, string pUserId, string pToken, bool login)
        {
            var entity = _dataContext.tbl_User_Masters.SingleOrDefault(p => p.VC_Code.Equals(pAXClientId) && p.VC_Login_ID.Equals(pUserId));
            bool? retVal = null;
            if (entity != null && entity.VC_Token != null && entity.VC_Token != "")
            {
                if(entity.VC_Token.Equals(pToken))
                {
                    retVal = true;
                    entity.SDT_Login = DateTime.Now;
                    _dataContext.SubmitChanges();
                }
                else if (!login)
                {
                    retVal = false; 
                }
                else if (entity.SDT_Login != null && (DateTime.Now - (DateTime)entity.SDT_Login).TotalMinutes < 60)
                {
                    retVal = false; 
                }
                else
                {
                    retVal = true; 
                }
            }
            return retVal;
        }

        /// <summary>
        /// Matches on the token as well, so a wrong token yields null. A match gives false when the
        /// last login is under 60 minutes old, and true when it is older or unset.
        /// </summary>
        public bool? IsTokenActive(string pAXClientId, string pUserId, string pToken)
        {
            var entity = _dataContext.tbl_User_Masters.SingleOrDefault(p => p.VC_Code.Equals(pAXClientId) && p.VC_Login_ID.Equals(pUserId) && p.VC_Token.Equals(pToken));
            bool? retVal = null;
            if (entity != null && entity.VC_Token != null && entity.VC_Token != "")
            {
                if (entity.SDT_Login != null && (DateTime.Now - (DateTime)entity.SDT_Login).TotalMinutes < 60)
                {
                    retVal = false;
                }
                else
                {
                    retVal = true;
                }
            }
            return retVal;
        }
    }
}
