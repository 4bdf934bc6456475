''' <summary>
''' ITS mailbox login and message types for the claim page's GetFile calls, from the appSettings of
''' the same names.
''' </summary>
Public Class Constants
    Public Shared ReadOnly EmdeonUserId As String = ConfigurationManager.AppSettings("EmdeonUserId")
    Public Shared ReadOnly EmdeonPassword As String = ConfigurationManager.AppSettings("EmdeonPassword")
    Public Shared ReadOnly EDIMessageType As String = ConfigurationManager.AppSettings("EDIMessageType")
    Public Shared ReadOnly EDIERAMessageType As String = ConfigurationManager.AppSettings("EDIERAMessageType")
End Class
