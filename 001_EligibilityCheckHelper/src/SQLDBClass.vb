''' <summary>
''' Base of the data-access classes (DBHelper here; Admin, Demographic and Insurance in ERAReader).
''' Each derived class sets strConnectionString in its constructor and builds its own connection and
''' commands on these members.
''' </summary>
Public Class SQLDBClass
    Protected strConnectionString As String
    Protected sqlCon As SqlConnection
    Protected sqlCmd As SqlCommand
    Protected sqlDA As SqlDataAdapter
    Protected ds As DataSet
    Protected sqlJobparam As SqlParameter
    Protected sqltrans As SqlTransaction
    Protected sqlcmdClaimStatus As SqlCommand
End Class
