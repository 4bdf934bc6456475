/*
 * Holds a page of PatientTransactionReport rows as a list, with settable counts and money totals
 * for the whole result. None of these totals is derived from the list's items here.
 */
using System.Collections.Generic;

namespace ERAReader.BO
{
    public class PatientTransactionReportCollection:List<PatientTransactionReport>
    {
        public int TotalRows { get; set; }
        public int TotalPages { get; set; }
        public int TotalDOS { get; set; }
        public int TotalPatients { get; set; }
        public int TotalClaims { get; set; }
        public int TotalProcedures { get; set; }
        public int TotalDiagnoses { get; set; }
        public decimal TotalCharge { get; set; }
        public decimal TotalPayment { get; set; }
        public decimal TotalAdjusted { get; set; }
        public decimal TotalBalance { get; set; }
        public int TotalOpenClaims { get; set; }
        
    }
}
