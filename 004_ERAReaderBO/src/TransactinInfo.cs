namespace ERAReader.BO
{
    /// <summary>
    /// A procedure still awaiting payment on an appointment.
    /// </summary>
    public class TransactinInfo
    {
    }
}
