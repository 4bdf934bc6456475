Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System.ServiceModel

Namespace com.emdeon.its
''' <summary>
''' ITSReturn is the XML-serialized result that every ITS web service call returns: an integer
''' ErrorCode, serialized first, and a Response string, serialized second, and it raises
''' PropertyChanged each time either property is set. TSWSSoapClient is a WCF ClientBase proxy for
''' the ITSWSSoap contract. Each of its six operations passes its arguments unchanged to the base
''' channel and returns that ITSReturn, so authentication, password changes, requests and file
''' put/get all share one result shape. The constructors only choose how the endpoint is configured:
''' by configuration name, by an address string or EndpointAddress, or by an explicit binding.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.6.1064.2"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://ITSWebService.emdeon.com/")>  _
Public Class ITSReturn
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing field for ErrorCode. The ErrorCode setter is the only code here that writes it, so
    ''' each change also raises PropertyChanged.
    ''' </summary>
    Private errorCodeField As Integer
    
    Private responseField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ErrorCode() As Integer
        Get
            Return Me.errorCodeField
        End Get
        Set
            Me.errorCodeField = value
            ' The field is stored before the event is raised, so handlers read the new value. The
            ' event also fires when the new value equals the old one.
            Me.RaisePropertyChanged("ErrorCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Response() As String
        Get
            Return Me.responseField
        End Get
        Set
            Me.responseField = value
            ' Same order as in ErrorCode: store first, then notify. A Nothing response is stored
            ' and announced like any other value.
            Me.RaisePropertyChanged("Response")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' VB's RaiseEvent does nothing when no handler is attached, so serialization and plain
        ' property use need no subscribers.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Thin synchronous proxy: every call blocks until the SOAP reply arrives or WCF throws, and
''' exceptions are not caught here.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
          System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
Public Class TSWSSoapClient
    Inherits System.ServiceModel.ClientBase(Of ERAReader.com.emdeon.its.ITSWSSoap)
    Implements ERAReader.com.emdeon.its.ITSWSSoap

    ''' <summary>
    ''' Implicitly calls ClientBase's parameterless constructor, which takes the endpoint for
    ''' ITSWSSoap from the application configuration.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub

    ''' <summary>
    ''' The address string overrides the address in the named configuration, while the binding still
    ''' comes from that configuration.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    ''' <summary>
    ''' Bypasses configuration entirely: the binding and address come only from the arguments.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub

    Public Function Authenticate(ByVal sUserID As String, ByVal sPassword As String) As ERAReader.com.emdeon.its.ITSReturn Implements ERAReader.com.emdeon.its.ITSWSSoap.Authenticate
        ' The user ID and password travel with this call, as they do with every other operation
        ' here. Nothing in this class keeps a session between calls.
        Return MyBase.Channel.Authenticate(sUserID, sPassword)
    End Function

    Public Function ChangePassword(ByVal sUserID As String, ByVal sPassword As String, ByVal sNewPassword As String) As ERAReader.com.emdeon.its.ITSReturn Implements ERAReader.com.emdeon.its.ITSWSSoap.ChangePassword
        Return MyBase.Channel.ChangePassword(sUserID, sPassword, sNewPassword)
    End Function

    Public Function SendRequest(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String, ByVal sEncodedRequest As String) As ERAReader.com.emdeon.its.ITSReturn Implements ERAReader.com.emdeon.its.ITSWSSoap.SendRequest
        Return MyBase.Channel.SendRequest(sUserID, sPassword, sMessageType, sEncodedRequest)
    End Function

    ''' <summary>
    ''' Differs from PutFile only in also sending the file name.
    ''' </summary>
    Public Function PutFileExt(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String, ByVal sFileName As String, ByVal sEncodedPutFile As String) As ERAReader.com.emdeon.its.ITSReturn Implements ERAReader.com.emdeon.its.ITSWSSoap.PutFileExt
        Return MyBase.Channel.PutFileExt(sUserID, sPassword, sMessageType, sFileName, sEncodedPutFile)
    End Function

    Public Function PutFile(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String, ByVal sEncodedPutFile As String) As ERAReader.com.emdeon.its.ITSReturn Implements ERAReader.com.emdeon.its.ITSWSSoap.PutFile
        Return MyBase.Channel.PutFile(sUserID, sPassword, sMessageType, sEncodedPutFile)
    End Function

    Public Function GetFile(ByVal sUserID As String, ByVal sPassword As String, ByVal sMessageType As String) As ERAReader.com.emdeon.its.ITSReturn Implements ERAReader.com.emdeon.its.ITSWSSoap.GetFile
        ' The returned ITSReturn carries the fetched content in Response, as sent by the service.
        Return MyBase.Channel.GetFile(sUserID, sPassword, sMessageType)
    End Function
End Class

End Namespace
