/*
 * Holds a page of PatientTRNReport rows as a list, with settable TotalRows and TotalPages plus
 * copies of most row fields for summary values.
 */
using System;
using System.Collections.Generic;

namespace ERAReader.BO
{
    public class PatientTRNReportCollection:List<PatientTRNReport>
    {
        public int TotalRows { get; set; }
        public int TotalPages { get; set; }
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
        /// <summary>
        /// DOS is a DateTime in the row type but a string here, so any date formatting happens
        /// wherever this value is set.
        /// </summary>
        public string DOS { get; set; }
        public decimal OffSet { get; set; }
    }
}
