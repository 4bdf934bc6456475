/*
 * Holds one claim payment as ReadRemittanceAdvice fills it from a CLP segment and the NM1, REF,
 * DTM, AMT and PER segments that follow it. Amounts and dates are nullable: a blank or missing
 * element leaves them null rather than zero. Claim-level REF, DTM and AMT values are taken only
 * before the first service line, since after an SVC the reader's loop marker no longer points at
 * the claim.
 */
using System;
using System.Collections.Generic;

namespace ERAReader.BO
{
    /// <summary>
    /// One claim paid in an 835 (CLP loop): patient, insured, rendering provider, dates and the
    /// service lines.
    /// </summary>
    public class ClaimPaymentInformation
    {
        public string Patient_Control_Number { get; set; }
        /// <summary>
        /// Derived, not read directly: the text after the first "Z-" in Patient_Control_Number, or
        /// null when that marker is absent.
        /// </summary>
        public string Claim837_Det_Id { get; set; }
        public string Status_Code { get; set; }
        public decimal? Charge_Amount { get; set; }
        public decimal? Payment_Amount { get; set; }
        public decimal? Coverage_Amount { get; set; }
        public string Filing_Code { get; set; }
        public string Payer_Control_Number { get; set; }
        public string Place_Of_Service { get; set; }
        public string Frequence_Code { get; set; }
        public string Patient_First_Name { get; set; }
        public string Patient_Last_Name { get; set; }
        public string Patient_Identification_Type { get; set; }
        public string Patient_Id { get; set; }
        public string Insured_First_Name { get; set; }
        public string Insured_Last_Name { get; set; }
        public string Insured_Identification_Type { get; set; }
        public string Insured_Id { get; set; }
        public string Patient_Group_Number { get; set; }
        /// <summary>
        /// Changed_* come from NM1*74, with last name, first name and id taken from NM1 elements
        /// 03, 04 and 09.
        /// </summary>
        public string Changed_First_Name { get; set; }
        public string Changed_Last_Name { get; set; }
        public string Changed_Id { get; set; }
        public string Coverage_Contract_Code { get; set; }
        public string Service_Provider_NPI { get; set; }
        public string Service_Provier_TaxId { get; set; }
        public string Service_Provier_First_Name { get; set; }
        public string Service_Provier_Last_Name { get; set; }
        public DateTime? Received_Date { get; set; }
        public DateTime? Statement_FromDate { get; set; }
        public DateTime? Statement_ToDate { get; set; }
        public string CrossOver_Carrier_Id { get; set; }
        public string CrossOver_Carrier_Name { get; set; }
        public DateTime? Coverage_Expiring_Date { get; set; }
        public string Communication_Type { get; set; }
        public string Communication_Number { get; set; }
        public decimal? Intrest_Amount { get; set; }
        public decimal? Discount_Amount { get; set; }
        /// <summary>
        /// The reader creates this list empty with each CLP, so it is non-null for parsed claims
        /// even when no SVC follows.
        /// </summary>
        public List<ServicePaymentInformation> ServiceInformation { get; set; }
    }
}
