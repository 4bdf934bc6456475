/*
 * Pairs an optional appointment date with the user who created it.
 */
using System;

namespace ERAReader.BO
{
    public class AppointmentInformation
    {
        public DateTime? AppointmentDate { get; set; }
        public String CreatedByUser { get; set; }
    }
}
