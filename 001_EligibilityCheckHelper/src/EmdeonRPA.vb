Namespace EmdeonRPA

    ''' <summary>
    ''' CAQH CORE real-time contract that clsChangeHealthCareRPA implements; the envelope itself is
    ''' written and read by hand (GetSoapXml, Execute).
    ''' </summary>
    Public Interface CORETransactions
        Function RealTimeTransaction(ByVal request As RealTimeTransaction) As RealTimeTransactionResponse
        Function RealTimeTransactionAsync(ByVal request As RealTimeTransaction) As Task(Of RealTimeTransactionResponse)
    End Interface

    ''' <summary>COREEnvelopeRealTimeRequest.</summary>
    Public Class RealTimeTransaction
    End Class

    ''' <summary>COREEnvelopeRealTimeResponse.</summary>
    Public Class RealTimeTransactionResponse
    End Class

End Namespace
