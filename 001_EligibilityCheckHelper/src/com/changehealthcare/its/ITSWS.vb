Namespace com.changehealthcare.its

    ''' <summary>
    ''' Client of the ITS web service (ASMX, SOAP 1.1). The address is the "ChangeHealthCareITSUrl" app setting.
    ''' </summary>
    <System.Web.Services.WebServiceBinding(Name:="ITSWSSoap", [Namespace]:="https://ITSWebService.emdeon.com/")>
    Public Class ITSWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Created on the first SendRequestAsync and reused afterwards, so every asynchronous
        ''' completion of this instance goes through OnSendRequestOperationCompleted.
        ''' </summary>
        Private SendRequestOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Raised once for each SendRequestAsync call, whether it succeeded, failed or was
        ''' cancelled; handlers get the answer through e.Result.
        ''' </summary>
        Public Event SendRequestCompleted As SendRequestCompletedEventHandler

        Public Sub New()
            ' Read once in the constructor; Url is an ordinary property, so a caller can still
            ' point this instance elsewhere before a call.
            Me.Url = ConfigurationManager.AppSettings("ChangeHealthCareITSUrl")
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethod("https://ITSWebService.emdeon.com/SendRequest", RequestNamespace:="https://ITSWebService.emdeon.com/", ResponseNamespace:="https://ITSWebService.emdeon.com/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
        Public Function SendRequest(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String, ByVal sEncodedRequest As String) As ITSReturn
            ' Invoke sends the four arguments, in this order, as the wrapped document-literal
            ' SendRequest body and returns the decoded response parts, of which element 0 is the
            ' ITSReturn. A SOAP fault comes back as an exception from Invoke, not as an ErrorCode.
            Return CType(Me.Invoke("SendRequest", New Object() {sUserID, sPassword, sMessageType, sEncodedRequest})(0), ITSReturn)
        End Function

        Public Sub SendRequestAsync(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String, ByVal sEncodedRequest As String, ByVal userState As Object)
            If Me.SendRequestOperationCompleted Is Nothing Then Me.SendRequestOperationCompleted = AddressOf Me.OnSendRequestOperationCompleted
            Me.InvokeAsync("SendRequest", New Object() {sUserID, sPassword, sMessageType, sEncodedRequest}, Me.SendRequestOperationCompleted, userState)
        End Sub

        Private Sub OnSendRequestOperationCompleted(ByVal arg As Object)
            Dim invokeArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Copies the framework's results, error, cancel flag and user state into this
            ' namespace's event args, so handlers read a typed ITSReturn.
            RaiseEvent SendRequestCompleted(Me, New SendRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End Sub
    End Class

    ''' <summary>The ITSReturn of com.emdeon.its (ErrorCode, Response) under this namespace.</summary>
    <System.Xml.Serialization.XmlType("ChangeHealthCareITSReturn", [Namespace]:="https://ITSWebService.emdeon.com/")>
    Public Class ITSReturn
        Inherits com.emdeon.its.ITSReturn
    End Class

    Public Delegate Sub SendRequestCompletedEventHandler(ByVal sender As Object, ByVal e As SendRequestCompletedEventArgs)

    Public Class SendRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as the framework produced it; Result reads its first element.
            Me.results = results
        End Sub

        ''' <summary>Throws the call's error, or when it was cancelled.</summary>
        Public ReadOnly Property Result() As ITSReturn
            Get
                Me.RaiseExceptionIfNecessary()
                ' Reached only when there was no error and no cancellation; the first response
                ' part is the ITSReturn, as in the synchronous SendRequest.
                Return CType(Me.results(0), ITSReturn)
            End Get
        End Property
    End Class

End Namespace
