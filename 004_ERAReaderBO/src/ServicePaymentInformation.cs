using System;
using System.Collections.Generic;

namespace ERAReader.BO
{
    /// <summary>
    /// One service line of an 835 claim payment (SVC loop) with its adjustments and remarks.
    /// </summary>
    public class ServicePaymentInformation
    {
        public string Procedure_Code { get; set; }
        public decimal? Units { get; set; }
        public DateTime? Service_StartDate { get; set; }
        public DateTime? Service_EndDate { get; set; }
        public decimal? Charge_Amount { get; set; }
        public decimal? Allowed_Amount { get; set; }
        public decimal? Payment_Amount { get; set; }
        public string Line_Item_Control_Number { get; set; }
        public string Modifiers { get; set; }
        public List<ServiceAdjustment> Adjustment { get; set; }
        public List<HealthCareRemarks> CareRemarkCodes { get; set; }
    }
}
