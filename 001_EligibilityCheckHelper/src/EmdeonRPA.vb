Namespace EmdeonRPA

    ''' <summary>
    ''' CAQH CORE real-time contract (SOAP 1.2, SOAPAction "RealTimeTransaction").
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute([Namespace]:="http://www.caqh.org/SOAP/WSDL/", ConfigurationName:="EmdeonRPA.CORETransactions")>
    Public Interface CORETransactions
        <System.ServiceModel.OperationContractAttribute(Action:="RealTimeTransaction", ReplyAction:="*"),
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>
        Function RealTimeTransaction(ByVal request As RealTimeTransaction) As RealTimeTransactionResponse

        <System.ServiceModel.OperationContractAttribute(Action:="RealTimeTransaction", ReplyAction:="*"),
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>
        Function RealTimeTransactionAsync(ByVal request As RealTimeTransaction) As Task(Of RealTimeTransactionResponse)
    End Interface

    ''' <summary>
    ''' COREEnvelopeRealTimeRequest: the envelope fields clsChangeHealthCareRPA.GetSoapXml writes.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="COREEnvelopeRealTimeRequest", WrapperNamespace:="http://www.caqh.org/SOAP/WSDL/CORERule2.2.0.xsd", IsWrapped:=True)>
    Public Class RealTimeTransaction
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0), System.Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public PayloadType As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1), System.Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public ProcessingMode As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=2), System.Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public PayloadID As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=3), System.Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public TimeStamp As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=4), System.Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public SenderID As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=5), System.Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public ReceiverID As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=6), System.Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public CORERuleVersion As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=7), System.Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Payload As String
    End Class

    ''' <summary>
    ''' COREEnvelopeRealTimeResponse: the fields Execute reads back (Payload, ErrorCode).
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="COREEnvelopeRealTimeResponse", WrapperNamespace:="http://www.caqh.org/SOAP/WSDL/CORERule2.2.0.xsd", IsWrapped:=True)>
    Public Class RealTimeTransactionResponse
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=0), System.Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public Payload As String
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="", Order:=1), System.Xml.Serialization.XmlElement(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)> Public ErrorCode As String
    End Class

End Namespace
