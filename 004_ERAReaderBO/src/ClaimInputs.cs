/*
 * Lookup key made of a patient ID and a single date of service.
 */
using System;

namespace ERAReader.BO
{
    public class ClaimInputs
    {
        public decimal PatientId { get; set; }
        public DateTime DOS { get; set; }
    }
}
