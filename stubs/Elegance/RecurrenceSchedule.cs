// Stand-in for Elegance.Common.Utilities.RecurrenceSchedule (Elegance.Common library, not served by
// any registry). BO Appointment only creates it with `new RecurrenceSchedule()`; no member is called.
namespace Elegance.Common.Utilities
{
    public class RecurrenceSchedule
    {
    }
}
