/*
 * Defines days-of-week bit flags and a recurrence frequency enum. Each day is a distinct power of
 * two, so Monday | Wednesday equals 10.
 */
using System;

namespace ERAReader.BO
{
    [Flags]
    public enum DaysOfWeek
    {
        Sunday=1,
        Monday=2,
        Tuesday=4,
        Wednesday=8,
        Thursday=16,
        Friday=32,
        Saturday=64
    }

    public enum RecurrenceFrequency
    {
        SingleInstance = 0,
        Daily = 1,
        Weekly = 2,
        Monthly = 3,
        Yearly = 4
    }
}
