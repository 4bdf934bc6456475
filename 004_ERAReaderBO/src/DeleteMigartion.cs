/*
 * One client-deletion record: client ID and code, deletion date, partial and ready flags, the user
 * code, a row ID, an error message and an insert flag. It holds no logic.
 */
using System;

namespace ERAReader.BO
{
    public class DeleteMigartion
    {
        public int ClientID { get; set; }
        public DateTime DeletedDate { get; set; }
        public Boolean IsPartial { get; set; }
        public string clientCode { get; set; }
        public Boolean isDeleted { get; set; }
        public string userCode { get; set; }
        public Boolean isReadyForDeletion { get; set; }
        public int pk_ID { get; set; }
        public string errMsg { get; set; }
        public Boolean isInsert { get; set; }
    }
}
