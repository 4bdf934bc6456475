/*
 * A separate class from the ConstantsEnums.AppointmentStatus enum, pairing an int status with an
 * optional count.
 */
namespace ERAReader.BO
{
    public class AppointmentStatus
    {
        public int ApptStatus { get; set; }
        public int? StatusCount { get; set; }
    }
}
