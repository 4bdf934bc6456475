namespace ERAReader.BO
{
    /// <summary>
    /// Image attachments of a patient sent to the database as XML.
    /// </summary>
    public class PatientImageAttachment
    {
        public decimal p_N_Patient_ID { get; set; }
        public string p_XMLSchemaForImages { get; set; }
        public int p_XMLMappingForImages { get; set; }
        public string p_XMLDocumentForImages { get; set; }
    }
}
