Option Strict On
Option Explicit On


Namespace com.emdeon.its
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.42000")>  _
    Public Delegate Sub SendRequestCompletedEventHandler(ByVal sender As Object, ByVal e As SendRequestCompletedEventArgs)
End Namespace
