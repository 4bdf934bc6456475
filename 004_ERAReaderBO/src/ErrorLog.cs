/*
 * One logged error: message, ID, who logged it and the report type.
 */
using System;

namespace ERAReader.BO
{
    public class ErrorLog
    {
        public String Error { get; set; }
        public int Id { get; set; }
        public String LoggedBy { get; set; }
        public String ReportType { get; set; }
    }
}
