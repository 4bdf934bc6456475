/*
 * Passes token storage and login or token-activity checks for a client and user straight to the
 * data layer, opening and disposing a new DAL.UserMaster for each call.
 */
using ERAReader.DAL.Interfaces;
using System;

namespace ERAReader.BL
{
   public class UserMaster
    {
        public void SetToken(string pAXClientId, string pUserId, string pToken)
        {
            using (IUserMaster _objUserMasterDAL = new global::ERAReader.DAL.UserMaster())
            {
                _objUserMasterDAL.SetToken(pAXClientId, pUserId, pToken);
            }
        }

        /// <summary>
        /// The nullable result is returned exactly as the data layer gives it, including null.
        /// </summary>
        public System.Nullable<bool> IsLogin(string pAXClientId, string pUserId, string pToken, bool login)
        {
            using (IUserMaster _objUserMasterDAL = new global::ERAReader.DAL.UserMaster())
            {
                return _objUserMasterDAL.IsLogin(pAXClientId, pUserId, pToken, login);
            }
        }

        /// <summary>
        /// Opens its own data-layer instance, independent of any earlier SetToken call on this
        /// object.
        /// </summary>
        public System.Nullable<bool> IsTokenActive(string pAXClientId, string pUserId, string pToken)
        {
            using (IUserMaster _objUserMasterDAL = new global::ERAReader.DAL.UserMaster())
            {
                return _objUserMasterDAL.IsTokenActive(pAXClientId, pUserId, pToken);

            }
        }


    }
}
