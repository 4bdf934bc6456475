namespace ERAReader.BO
{
    /// <summary>
    /// Payee of an 835 remittance advice (N1*PE loop) and how the remittance is delivered.
    /// </summary>
    public class PayeeInformation
    {
        public string Name { get; set; }
        public string NPI { get; set; }
        public string Address1 { get; set; }
        public string Address2 { get; set; }
        public string City { get; set; }
        public string State { get; set; }
        public string ZipCode { get; set; }
        public string TaxId { get; set; }
        public string Payment_Delivery_Mode { get; set; }
        public string Delivery_Name { get; set; }
        public string Delivery_Number { get; set; }
    }
}
