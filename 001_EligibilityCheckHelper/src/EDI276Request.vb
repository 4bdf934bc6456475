''' <summary>
''' Reads pending claim rows from the database, turns each into an Emdeon276Response and hands it to
''' Check276 to build and process a claim status request. The constructor keeps a connection string
''' and Emdeon credentials. Get276RequestData passes them to DBHelper, to load rows, and to
''' Check276, to send them. All rows are mapped into a list before any request is made, so a bad row
''' stops the run before anything is sent.
''' </summary>
Public Class EDI276Request

#Region "VARIABLES"
    ''' <summary>
    ''' Used both for reading claim rows through DBHelper and by Check276.
    ''' </summary>
    Dim strConString As String
    ''' <summary>
    ''' These three values are not used here except to be passed unchanged into the Check276
    ''' instance.
    ''' </summary>
    Dim EmdeonClaimStatusUserID As String
    Dim EmdeonClaimStatusPassword As String
    Dim EmdeonClaimStatusMessageType As String
#End Region

#Region "CONSTRUCTOR"
    ''' <summary>
    ''' Stores the values as given with no checks; empty or Nothing values reach DBHelper and
    ''' Check276 as they are.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String, ByVal UserId As String, ByVal Password As String, ByVal MessageType As String)
        strConString = ConnectionString
        EmdeonClaimStatusUserID = UserId
        EmdeonClaimStatusPassword = Password
        EmdeonClaimStatusMessageType = MessageType
    End Sub
#End Region


#Region "PUBLIC FUNCTIONS"
    ''' <summary>
    ''' Builds one Emdeon276Response per row of the first table, then calls Create276RequestResponse
    ''' for each in row order.
    ''' </summary>
    Public Sub Get276RequestData()
        Dim dsDeonClaimStatus As DataSet = Nothing
        Dim Response276 As Emdeon276Response

        Dim objDBHelper As New EligibilityCheckHelper.DBHelper(strConString)
        Dim lst276Response As New List(Of EligibilityCheckHelper.Emdeon276Response)
        ' Made once and reused for every claim in this run.
        Dim objCheck276 As New Check276(strConString, EmdeonClaimStatusUserID, EmdeonClaimStatusPassword, EmdeonClaimStatusMessageType)
        dsDeonClaimStatus = objDBHelper.Get276RequestData()
        ' A Nothing result ends the method with no requests sent.
        If dsDeonClaimStatus IsNot Nothing Then
            ' With no table or no rows the list stays empty, so the send loop below does nothing.
            If dsDeonClaimStatus.Tables.Count > 0 AndAlso dsDeonClaimStatus.Tables(0).Rows.Count > 0 Then

                For Each drClaims As DataRow In dsDeonClaimStatus.Tables(0).Rows
                    Response276 = New Emdeon276Response
                    ' Each column must exist in the row or the DataRow indexer throws. DBNull
                    ' turns into zero for numbers and into String.Empty for text. A non-numeric
                    ' ClientID makes Convert.ToDecimal throw and ends the whole run.
                    Response276._ClientId = If(drClaims("ClientID") IsNot DBNull.Value, Convert.ToDecimal(drClaims("ClientID")), Decimal.Zero)
                    Response276._ClaimNumber = If(drClaims("ClaimNumber") IsNot DBNull.Value, Convert.ToString(drClaims("ClaimNumber")), String.Empty)
                    Response276._InsuranceName = If(drClaims("InsuranceName") IsNot DBNull.Value, Convert.ToString(drClaims("InsuranceName")), String.Empty)
                    Response276._PayerID = If(drClaims("PayerID") IsNot DBNull.Value, Convert.ToString(drClaims("PayerID")), String.Empty)
                    Response276._DOS = If(drClaims("DOS") IsNot DBNull.Value, Convert.ToString(drClaims("DOS")), String.Empty)
                    ' Client name, provider names and NPI come stored encrypted and are decrypted
                    ' here. The other text columns are copied as they are.
                    Response276._ClientName = If(drClaims("ClientName") IsNot DBNull.Value, Cryptography.Decrypt(Convert.ToString(drClaims("ClientName"))), String.Empty)
                    Response276._ProviderLastName = If(drClaims("ProviderLastName") IsNot DBNull.Value, Cryptography.Decrypt(Convert.ToString(drClaims("ProviderLastName"))), String.Empty)
                    Response276._ProviderFirstName = If(drClaims("ProviderFirstName") IsNot DBNull.Value, Cryptography.Decrypt(Convert.ToString(drClaims("ProviderFirstName"))), String.Empty)
                    Response276._ProviderCredentilas = If(drClaims("ProviderCredentilas") IsNot DBNull.Value, Convert.ToString(drClaims("ProviderCredentilas")), String.Empty)
                    Response276._ClientTaxId = If(drClaims("ClientTaxId") IsNot DBNull.Value, Convert.ToString(drClaims("ClientTaxId")), String.Empty)
                    Response276._ProviderNPI = If(drClaims("ProviderNPI") IsNot DBNull.Value, Cryptography.Decrypt(Convert.ToString(drClaims("ProviderNPI"))), String.Empty)
                    Response276._DOB = If(drClaims("DOB") IsNot DBNull.Value, Convert.ToString(drClaims("DOB")), String.Empty)
                    Response276._Gender = If(drClaims("Gender") IsNot DBNull.Value, Convert.ToString(drClaims("Gender")), String.Empty)
                    Response276._RelationShip = If(drClaims("RelationShip") IsNot DBNull.Value, Convert.ToString(drClaims("RelationShip")), String.Empty)
                    Response276._SubScriberLastName = If(drClaims("SubScriberLastName") IsNot DBNull.Value, Convert.ToString(drClaims("SubScriberLastName")), String.Empty)
                    Response276._SubScriberFirstName = If(drClaims("SubScriberFirstName") IsNot DBNull.Value, Convert.ToString(drClaims("SubScriberFirstName")), String.Empty)
                    Response276._SubscriberPolicyNumber = If(drClaims("SubscriberPolicyNumber") IsNot DBNull.Value, Convert.ToString(drClaims("SubscriberPolicyNumber")), String.Empty)
                    Response276._DependentFirstName = If(drClaims("DependentFirstName") IsNot DBNull.Value, Convert.ToString(drClaims("DependentFirstName")), String.Empty)
                    Response276._DependentLastName = If(drClaims("DependentLastName") IsNot DBNull.Value, Convert.ToString(drClaims("DependentLastName")), String.Empty)
                    Response276._DependentPolicyNumber = If(drClaims("DependentPolicyNumber") IsNot DBNull.Value, Convert.ToString(drClaims("DependentPolicyNumber")), String.Empty)
                    Response276._ClaimStatusTrackingNumber = If(drClaims("ClaimStatusTrackingNumber") IsNot DBNull.Value, Convert.ToString(drClaims("ClaimStatusTrackingNumber")), String.Empty)
                    Response276._PatientControlNumber = If(drClaims("PatientControlNumber") IsNot DBNull.Value, Convert.ToString(drClaims("PatientControlNumber")), String.Empty)
                    Response276._ChargeAmount = If(drClaims("ChargeAmount") IsNot DBNull.Value, Convert.ToString(drClaims("ChargeAmount")), String.Empty)
                    Response276._MaxDos = If(drClaims("MaxDos") IsNot DBNull.Value, Convert.ToString(drClaims("MaxDos")), String.Empty)
                    Response276._MinDos = If(drClaims("MinDos") IsNot DBNull.Value, Convert.ToString(drClaims("MinDos")), String.Empty)
                    Response276._ClearingHouseTraceNo = If(drClaims("ClearingHouseTraceNo") IsNot DBNull.Value, Convert.ToString(drClaims("ClearingHouseTraceNo")), String.Empty)
                    Response276._GroupNumber = If(drClaims("GroupNumber") IsNot DBNull.Value, Convert.ToString(drClaims("GroupNumber")), String.Empty)
                    ' Joins already-decrypted parts with single spaces: last "L", first "F",
                    ' credentials "C" gives "L F C". Empty parts keep their spaces, so no
                    ' credentials gives "L F " with a trailing space.
                    Response276._ProviderName = (Response276._ProviderLastName + " " + Response276._ProviderFirstName + " " + Response276._ProviderCredentilas)
                    ' Read after ProviderName, with the same DBNull-to-zero rule as ClientID.
                    Response276._PatientID = If(drClaims("PatientID") IsNot DBNull.Value, Convert.ToDecimal(drClaims("PatientID")), Decimal.Zero)
                    lst276Response.Add(Response276)
                Next

            End If
            ' Sending starts only after every row has been mapped. An exception from one
            ' Create276RequestResponse call stops the loop, and the later claims are not
            ' processed.
            For Each Response276 In lst276Response
                objCheck276.Create276RequestResponse(Response276)
            Next
        End If
    End Sub

#End Region
End Class
