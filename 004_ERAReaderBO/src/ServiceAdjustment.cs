namespace ERAReader.BO
{
    /// <summary>
    /// One service-line adjustment (CAS group code, reason code and amount).
    /// </summary>
    public class ServiceAdjustment
    {
        public string Group_Code { get; set; }
        public string Reason_Code { get; set; }
        public decimal? Amount { get; set; }
    }
}
