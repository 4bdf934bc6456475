/*
 * A patient's payment against one appointment, split into cash, card and cheque plus a waived
 * part, along with the outstanding amount and the procedures still pending.
 */
using System;
using System.Collections.Generic;

namespace ERAReader.BO
{
    public class PatientPaymentDetail
    {
        public decimal Waived { get; set; }
        public decimal AppointmentID { get; set; }
        public decimal PaymentDetailID { get; set; }
        public decimal PatientID { get; set; }
        public decimal OutstandingAmount { get; set; }
        /// <summary>
        /// Recomputed on every read, with waived amounts counted as paid: 20 cash, 10 card, 0
        /// cheque and 5 waived give 35. OutstandingAmount is a separate stored value and is not
        /// reduced by this.
        /// </summary>
        public decimal TotalPaidAmount { get { return CashAmount + CardAmount + ChequeAmount + Waived; } }
        public decimal ChequeAmount { get; set; }
        public String ChequeNumber { get; set; }
        public decimal CardAmount { get; set; }
        public decimal CashAmount { get; set; }
        public String CardTransactionNumber { get; set; }
        public String Comments { get; set; }
        public DateTime PaymentDate { get; set; }
        public String Modified_By { get; set; }
        public List<TransactinInfo> PendingProcedures { get; set; }
    }
}
