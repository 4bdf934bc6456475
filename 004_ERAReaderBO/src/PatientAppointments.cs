/*
 * Slim appointment row with an ID, optional patient and provider IDs, and optional start and end
 * dates.
 */
using System;

namespace ERAReader.BO
{
    public class PatientAppointments
    {
        public decimal AppointmentID { get; set; }
        public decimal? PatientID { get; set; }
        public decimal? ProviderID { get; set; }
        public DateTime? StartDate { get; set; }
        public DateTime? EndDate { get; set; }
    }
}
