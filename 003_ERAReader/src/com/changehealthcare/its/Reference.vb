' Declares the callback signatures for asynchronous completion of six web service operations, and
' the WCF service contract a client channel uses to call the file and request service. Each
' delegate takes the sender and an event-args object specific to its operation, so a handler can
' be attached per call type. The interface's operations are synchronous SOAP calls that each take
' the user ID and password as arguments, and each returns an ITSReturn.
Option Strict On
Option Explicit On


Namespace com.changehealthcare.its
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub AuthenticateCompletedEventHandler(ByVal sender As Object, ByVal e As AuthenticateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub GetFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub IsAliveCompletedEventHandler(ByVal sender As Object, ByVal e As IsAliveCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub PutFileCompletedEventHandler(ByVal sender As Object, ByVal e As PutFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub PutFileExtCompletedEventHandler(ByVal sender As Object, ByVal e As PutFileExtCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1038.0")>  _
    Public Delegate Sub SendRequestACompletedEventHandler(ByVal sender As Object, ByVal e As SendRequestACompletedEventArgs)
    
End Namespace

Namespace com.emdeon.its
    
    ''' <summary>
    ''' ConfigurationName must match the contract named on a client endpoint in the application
    ''' configuration, or a channel built from that configuration cannot resolve this contract.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute([Namespace]:="https://ITSWebService.emdeon.com/", ConfigurationName:="com.emdeon.its.ITSWSSoap"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface ITSWSSoap
        
        ''' <summary>
        ''' XmlSerializerFormat with SupportFaults makes the operation use XmlSerializer for both
        ''' its messages and its SOAP fault details, and a ReplyAction of * accepts a reply carrying
        ''' any action header.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://ITSWebService.emdeon.com/Authenticate", ReplyAction:="*")>  _
        Function Authenticate(ByVal sUserID As String, ByVal sPassword As String) As ITSReturn
        
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://ITSWebService.emdeon.com/ChangePassword", ReplyAction:="*")>  _
        Function ChangePassword(ByVal sUserID As String, ByVal sPassword As String, ByVal sNewPassword As String) As ITSReturn
        
        ''' <summary>
        ''' The payload is passed as a string the caller has already encoded, because nothing in
        ''' this contract encodes it.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://ITSWebService.emdeon.com/SendRequest", ReplyAction:="*")>  _
        Function SendRequest(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String, ByVal sEncodedRequest As String) As ITSReturn
        
        ''' <summary>
        ''' Like PutFile, but it also sends sFileName with the encoded file content.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True),  _
         System.ServiceModel.OperationContractAttribute(Action:="https://ITSWebService.emdeon.com/PutFileExt", ReplyAction:="*")>  _
        Function PutFileExt(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String, ByVal sFileName As String, ByVal sEncodedPutFile As String) As ITSReturn
        
        ''' <summary>
        ''' These attributes are listed in a different order from the operations above, which does
        ''' not change how the contract behaves.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://ITSWebService.emdeon.com/PutFile", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function PutFile(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String, ByVal sEncodedPutFile As String) As ITSReturn
        
        ''' <summary>
        ''' Only the credentials and the message type are sent, and the service's answer comes back
        ''' in the returned ITSReturn.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="https://ITSWebService.emdeon.com/GetFile", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=True)>  _
        Function GetFile(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String) As ITSReturn
    End Interface
    
End Namespace
