/*
 * Represents one transaction report row for a procedure on a claim: copay, payments and
 * adjustments by payer level, other patient payment, take-back, check number, date of service,
 * insurance, patient, payer type, charge and offset.
 */
using System;

namespace ERAReader.BO
{
    public class PatientTRNReport
    {
        public int RowNum { get; set; }
        public string Chart_Number { get; set; }
        public string Claim_Number { get; set; }
        public string Procedure_Code { get; set; }
        public decimal Copay { get; set; }
        public decimal Primary_Payment { get; set; }
        public decimal Primary_Adjustmentnt { get; set; }
        public decimal Secondary_Payment { get; set; }
        public decimal Secondary_Adjustment { get; set; }
        public decimal Tertiary_Payment { get; set; }
        public decimal Tertiary_Adjustment { get; set; }
        public decimal Other_Patient_Payment { get; set; }
        public decimal Take_Back { get; set; }
        public String CHECK_NUMBER { get; set; }
        public DateTime DOS { get; set; }
        public string Insurance { get; set; }
        public string Patient { get; set; }
        public string PayerType { get; set; }
        public decimal Charge { get; set; }
        public decimal OffSet { get; set; }

        /// <summary>
        /// InsurancePayment, InsuranceAdjustment and Adjustments are stored apart from the
        /// per-payer fields, and nothing here sums them.
        /// </summary>
        public decimal InsurancePayment { get; set; }
        public decimal InsuranceAdjustment { get; set; }

        public decimal Adjustments { get; set; }

    }
}
