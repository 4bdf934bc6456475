/*
 * Defines two enumerations that name date layouts and time layouts by their digit patterns.
 */
namespace ERAReader.BL
{
    public enum DateType
    {
        YYMMDD,
        YYYYMMDD
    }
    public enum TimeType
    {
        HHMM,
        HHMMSS
    }

}
