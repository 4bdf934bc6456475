using System;

namespace ERAReader.BO
{
    /// <summary>
    /// Cheque kept on file for a patient (tbl_Patient_Check_Detail).
    /// </summary>
    public class PatientCheckDetail
    {
        public decimal Id { get; set; }
        public decimal PatientID { get; set; }
        public string NameOnCheck { get; set; }
        public decimal CheckNumber { get; set; }
        public string IssueBank { get; set; }
        public DateTime CheckDate { get; set; }
        public decimal Amount { get; set; }
    }
}
