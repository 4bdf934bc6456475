Namespace com.changehealthcare.its

    ''' <summary>
    ''' Client of the ITS web service (ASMX, SOAP 1.1) for the mailbox calls of the claim page. The
    ''' caller sets Url.
    ''' </summary>
    <System.Web.Services.WebServiceBinding(Name:="ITSWSSoap", [Namespace]:="https://ITSWebService.emdeon.com/")>
    Public Class ITSWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The example and the tests give this client the "EmdeonITSUrl" app setting as its Url
        ''' before calling PutFile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethod("https://ITSWebService.emdeon.com/GetFile", RequestNamespace:="https://ITSWebService.emdeon.com/", ResponseNamespace:="https://ITSWebService.emdeon.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function GetFile(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String) As ITSReturn
            ' Sends only the login and the message type, with no file body; the outcome is read
            ' from the returned ITSReturn's ErrorCode and Response.
            Return CType(Me.Invoke("GetFile", New Object() {sUserID, sPassword, sMessageType})(0), ITSReturn)
        End Function

        ''' <summary>
        ''' Document-literal and wrapped: the four arguments become child elements of one PutFile
        ''' element, in the order of the object array below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethod("https://ITSWebService.emdeon.com/PutFile", RequestNamespace:="https://ITSWebService.emdeon.com/", ResponseNamespace:="https://ITSWebService.emdeon.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function PutFile(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String, ByVal sEncodedPutFile As String) As ITSReturn
            ' The example and tests pass the 837 text as Base64 of its UTF-8 bytes with message
            ' type "MCT", then keep the second comma-separated piece of Response as the batch's
            ' tracking number before saving the batch.
            Return CType(Me.Invoke("PutFile", New Object() {sUserID, sPassword, sMessageType, sEncodedPutFile})(0), ITSReturn)
        End Function
    End Class

    ''' <summary>The ITSReturn of com.emdeon.its (ErrorCode, Response) under this namespace.</summary>
    <System.Xml.Serialization.XmlType("ChangeHealthCareITSReturn", [Namespace]:="https://ITSWebService.emdeon.com/")>
    Public Class ITSReturn
        Inherits com.emdeon.its.ITSReturn
    End Class

    ''' <summary>
    ''' None of these event-args classes stores a results array or has a Result property; each
    ''' carries only the base class's Error, Cancelled and UserState.
    ''' </summary>
    Public Class AuthenticateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        ''' <summary>
        ''' Friend, so only code in this assembly can create one.
        ''' </summary>
        Friend Sub New(ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    Public Class GetFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Friend Sub New(ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    Public Class IsAliveCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Friend Sub New(ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    Public Class PutFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Friend Sub New(ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Same shape as the other event-args classes here: exception, cancel flag and user state are
    ''' passed straight to AsyncCompletedEventArgs.
    ''' </summary>
    Public Class PutFileExtCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Friend Sub New(ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

    Public Class SendRequestACompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Friend Sub New(ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
        End Sub
    End Class

End Namespace
