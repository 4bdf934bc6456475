/*
 * Represents one payment detail row: patient identity and address, a StartDateTime, and copay,
 * waived, paid, outstanding and balance amounts.
 */
using System;

namespace ERAReader.BO
{
    public class PaymentDetailReport
    {

        public decimal PatientID { get; set; }
        public string Chart_Number { get; set; }
        public string Last_Name { get; set; }
        public string First_Name { get; set; }
        public string City { get; set; }
        public string State { get; set; }
        public string Zip_Code { get; set; }
        public DateTime StartDateTime { get; set; }

        /// <summary>
        /// All amounts are stored values; the class computes none of them, CopayBalance included,
        /// from the others.
        /// </summary>
        public decimal OpenCopayBalance { get; set; }
        public decimal VisitCopay { get; set; }
        public decimal CoPayPaid { get; set; }
        public decimal CoPayWaived { get; set; }
        public decimal CopayBalance { get; set; }
        public decimal OutstandingAmount { get; set; }
        public decimal Waived { get; set; }
        public decimal TotalPaidAmount { get; set; }
        public decimal Balance { get; set; }


    }
}
