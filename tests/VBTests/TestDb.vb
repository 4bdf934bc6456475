''' <summary>
''' The tests' own access to the SQL Server stand-in (constring): a statement with @p0, @p1, ... run
''' with the values given (Nothing as NULL), and the same polled until it returns enough rows.
''' </summary>
Friend Module TestDb
    Private ReadOnly cs As String = Configuration.ConfigurationManager.AppSettings("constring")

    Function Rows(ByVal text As String, ParamArray ByVal values() As Object) As DataTable
        Dim dt As New DataTable()
        Using cmd As New Data.SqlClient.SqlCommand(text, New Data.SqlClient.SqlConnection(cs))
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
            Next
            Call New Data.SqlClient.SqlDataAdapter(cmd).Fill(dt)
        End Using
        Return dt
    End Function

    ' Rows every half second, at most tries times, until it holds count rows.
    Function WaitFor(ByVal tries As Integer, ByVal count As Integer, ByVal text As String, ParamArray ByVal values() As Object) As DataTable
        Dim dt As DataTable = Nothing
        For i = 1 To tries
            dt = Rows(text, values)
            If dt.Rows.Count >= count Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Return dt
    End Function
End Module
