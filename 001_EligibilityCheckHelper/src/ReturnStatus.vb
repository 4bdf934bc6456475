''' <summary>
''' Outcome of clsChangeHealthCareRPA.Execute: the 271 text on success, else the error text.
''' </summary>
Public Structure ReturnStatus
    Public str271 As String
    Public Status As Boolean
    Public [Error] As String
End Structure
