/*
 * Report kinds selected through PatientStatementParams.ReportType; Report1 has value 0, so it is
 * the default.
 */
namespace ERAReader.BO
{
    
    public enum TransactionReportEnum
    {
       Report1 = 0,
       Report2=1,
       UnPaidCPT=2
    }
}
