namespace JalteTix
{
    /// <summary>Kind of a log entry; its name is written to prc_LogMessage's @type.</summary>
    public enum MessageType
    {
        Information,
        Error,
        Info,
        DEBUG,
        Failure,
        FuncFlow,
        Warning,
        Error1
    }

    /// <summary>Part of the system a log entry comes from; its name is written to @source.</summary>
    public enum SourceType
    {
        Application,
        Bll,
        BussinessComponent,
        DAL,
        EMDEON_835,
        ERA,
        ERAReader,
        EmdeonInSession,
        Other,
        Undefined
    }
}
