/*
 * Declares a disposable contract for storing a RemittanceAdvice keyed by a dSegId; two of its
 * three save methods return an int.
 */
using System;
using ERAReader.BO;
using System.Data.SqlClient;

namespace ERAReader.DAL.Interfaces
{
    public interface IERAReader : IDisposable
    {
       
        void SaveinToDB(RemittanceAdvice ERA, decimal dSegId);


        int Insert_tbl_Emdeon_ERA(RemittanceAdvice ERA, decimal dSegId, int ClientId, int InsuranceId);
        int Save_All_Checks_BeforeError(RemittanceAdvice ERA, decimal dSegId);
    
    }



}
