Imports EligibilityCheckHelper.EmdeonRPA
Imports System.ServiceModel

''' <summary>
''' Declares no members, so an instance carries no state or behaviour.
''' </summary>
Public Class Class1

End Class
