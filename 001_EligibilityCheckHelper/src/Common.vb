Imports System.IO
Public Class Common
    ''' <summary>
    ''' Appends one line to a fixed log file on each call and closes the file again before
    ''' returning.
    ''' </summary>
    Public Sub WriteToFile(text As String)
        'Eligibility Check Service
        Dim path As String = "D:\\wsEligibilityService\\Logs\\ServiceLog.txt"
        ' The True argument opens the file for appending and creates it if it is missing. A
        ' missing folder makes the constructor throw.
        Dim writer As StreamWriter = New StreamWriter(path, True)
        Try
            ' The text is used as a format string, and the current time fills its {0} slot. For
            ' example, "Run at {0}" becomes "Run at 05/03/2024 02:15:07 PM". Any other brace in
            ' the text makes String.Format throw a FormatException.
            writer.WriteLine(String.Format(text, DateTime.Now.ToString("dd/MM/yyyy hh:mm:ss tt")))
        Finally
            writer.Close()
            writer.Dispose()
        End Try
    End Sub
End Class
