/*
 * Declares a disposable contract for removing clients: list them as a DataSet, delete them, record
 * and list deleted ones, and log errors, all driven by a DeleteMigartion object.
 */
using ERAReader.BO;
using System;
using ERAReader.BO.Common;
using System.Data;

namespace ERAReader.DAL.Interfaces
{
    public interface IDeleteMigration : IDisposable
    {
          DataSet GetClientList();
          void DeleteClients(DeleteMigartion obj);
          void InsertDeletedClients(DeleteMigartion obj);
          DataSet GetDeletedClientList(DeleteMigartion obj);
          void LogError(DeleteMigartion obj);
       
    }
}
