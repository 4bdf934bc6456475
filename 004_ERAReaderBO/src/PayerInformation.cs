/*
 * Collects the payer fields ReadRemittanceAdvice takes while its loop marker is "PR", after an
 * N1*PR segment.
 */
namespace ERAReader.BO
{
    /// <summary>
    /// Payer of an 835 remittance advice (N1*PR loop) with its contacts.
    /// </summary>
    public class PayerInformation
    {
        public string Name { get; set; }
        public string Medicaid_Service_PlanID { get; set; }
        public string Address1 { get; set; }
        public string Address2 { get; set; }
        public string City { get; set; }
        public string State { get; set; }
        public string ZipCode { get; set; }
        /// <summary>
        /// Holds the first payer-loop REF, whatever its qualifier; later ones are ignored.
        /// </summary>
        public string Additional_Payer_Id { get; set; }
        /// <summary>
        /// The reader lets a later PER*CX overwrite an earlier one, keeps only the first PER*BL for
        /// the technical contact, and reads WebSite from PER*IC.
        /// </summary>
        public string Business_Contact_Name { get; set; }
        public string Business_Contact_Type { get; set; }
        public string Business_Contact_Number { get; set; }
        public string Technical_Contact_Name { get; set; }
        public string Technical_Contact_Type { get; set; }
        public string Technical_Contact_Number { get; set; }
        public string WebSite { get; set; }
    }
}
