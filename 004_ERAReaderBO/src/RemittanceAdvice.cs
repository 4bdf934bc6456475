/*
 * Holds one ST..SE transaction set as ReadRemittanceAdvice fills it, with the payer, payee, claim
 * list and adjustment list all created when the ST is read. SaveRemittanceAdviceDetails then
 * stamps UserID and CHouse and passes the object to the DAL for saving.
 */
using System;
using System.Collections.Generic;

namespace ERAReader.BO
{
    /// <summary>
    /// One 835 remittance advice (check or EFT): header, payer, payee, claim payments and
    /// provider-level adjustments.
    /// </summary>
    public class RemittanceAdvice
    {
        public string Financial_Handling_Code { get; set; }
        /// <summary>
        /// BPR02; BPR07/09 and BPR13/15 fill the payer and payee bank fields, and BPR16 fills
        /// Payment_Effective_Date.
        /// </summary>
        public decimal? Payment_Amount { get; set; }
        public string Credit_Debit_Flag { get; set; }
        public string Payment_Method_Code { get; set; }
        public string Payer_Bank_ABA_Routing_Number { get; set; }
        public string Payer_Account_Number { get; set; }
        public string Payee_Bank_ABA_Routing_Number { get; set; }
        public string Payee_Account_Number { get; set; }
        public string Version_Number { get; set; }
        public DateTime? Payment_Effective_Date { get; set; }
        /// <summary>
        /// TRN02 is stored here and TRN03 in PayerId.
        /// </summary>
        public string EFT_Check_Reference_Number { get; set; }
        public string Payers_Tin { get; set; }
        /// <summary>
        /// Receiver_Identification, Version_Number and Production_Date come from REF*EV, REF*F2 and
        /// DTM*405, and only before the first N1.
        /// </summary>
        public string Receiver_Identification { get; set; }
        public DateTime? Production_Date { get; set; }
        public string PayerId { get; set; }
        public PayerInformation PayerInformation { get; set; }
        public PayeeInformation PayeeInformation { get; set; }
        public List<ClaimPaymentInformation> ClaimPayment { get; set; }
        public List<ProviderAdjustment> ProviderAdjustments { get; set; }
        /// <summary>
        /// UserID and CHouse do not come from the 835 text; they are the login and clearing-house
        /// values passed to SaveRemittanceAdviceDetails.
        /// </summary>
        public string UserID { get; set; }
        public string CHouse { get; set; }
    }
}
