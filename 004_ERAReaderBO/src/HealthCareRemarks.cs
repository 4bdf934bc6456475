namespace ERAReader.BO
{
    /// <summary>
    /// One service-line remark code (LQ segment).
    /// </summary>
    public class HealthCareRemarks
    {
        public string Remark_Code { get; set; }
    }
}
