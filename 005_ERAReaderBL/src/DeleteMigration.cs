/*
 * Business-layer pass-through for client deletion data. Each method opens a fresh
 * DAL.DeleteMigration through the IDeleteMigration interface, makes one matching call and disposes
 * it, so nothing is shared between calls. The DeleteMigartion argument is handed to the data layer
 * unchanged.
 */
using ERAReader.DAL.Interfaces;
using ERAReader.DAL;
using ERAReader.BO;
using System.Data;

namespace ERAReader.BL
{
   public class DeleteMigration
    {
       #region GetClientList
       public DataSet GetClientList()
       {
           using (IDeleteMigration DM = new DAL.DeleteMigration())
           {
               // The DataSet is returned from inside the using block; the DAL object is still
               // disposed on return.
               return DM.GetClientList();
           }

       }

       #endregion
       #region DeleteClients

       public void DeleteClients(DeleteMigartion objDelete)
       {
           using (IDeleteMigration DM = new DAL.DeleteMigration())
           {
                DM.DeleteClients(objDelete);
           }
       }
 
       #endregion
       #region InsertDeletedClients
       public void InsertDeletedClients(DeleteMigartion objDelete)
       {
           using (IDeleteMigration DM = new DAL.DeleteMigration())
           {
               DM.InsertDeletedClients(objDelete);
           }
       }
       #endregion
       #region GetDeletedClientList
       public DataSet GetDeletedClientList(DeleteMigartion objList)
       {
           using (IDeleteMigration DM = new DAL.DeleteMigration())
           {
               return DM.GetDeletedClientList(objList);
           }
       }
       #endregion
       #region LogError
       public void LogError(DeleteMigartion objDelete)
       {
           using (IDeleteMigration DM = new DAL.DeleteMigration())
           {
               DM.LogError(objDelete);
           }
       }
       #endregion
    }
}
