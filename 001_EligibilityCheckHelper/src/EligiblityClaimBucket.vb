' Reads the previous and current day's eligibility bucket rows from the database and turns each
' row into an Emdoen271Response, decrypting the client name and, when flagged, the tax id and NPI.
' It then hands each item to an EligibilityCheck method. The constructor supplies the connection
' string and check credentials, which are reused for every query and every EligibilityCheck built.
' SetEligibilityClaimsBucket routes each item by its own DefaultChouse column and logs any
' exception through WriteToFile. SetEligibilityClaimsBucketTriZetto queries with the fixed value
' "Trizetto", sends every item to the TriZetto method and lets exceptions reach its caller. Both
' methods build the full list before sending anything, so a row that fails conversion stops the
' run before any check goes out.
Imports System.Configuration

Public Class EligiblityClaimBucket
    ''' <summary>
    ''' The three Emdeon* credential fields are set only by the constructor and passed unchanged
    ''' into each EligibilityCheck that the bucket methods create.
    ''' </summary>
    Private EmdeonEligiblityUserID As String
    Private EmdeonEligiblityPassword As String
    Private EmdeonEligiblityMessageType As String
    Private objCommon As New Common
    Public LogPath As String = "C:\\IxtavioLogs\ServiceLog.txt"
    Public constr As String = Convert.ToString(ConfigurationManager.AppSettings("constring"))
    ''' <summary>
    ''' Every query and every EligibilityCheck built here use this connection string, which the
    ''' constructor sets from its ConnectionString argument.
    ''' </summary>
    Public strConString As String = Convert.ToString(ConfigurationManager.AppSettings("constring"))
    ''' <summary>
    ''' Login identifier from the constructor, stamped into _LoginID of every request built from a
    ''' database row.
    ''' </summary>
    Private LoginUserID As String
    ''' <summary>
    ''' Stores its arguments without checking them; ConnectionString replaces the app-settings value
    ''' strConString got at field initialization, so the constructor's value is the one queries use.
    ''' </summary>
    Public Sub New(ByVal ConnectionString As String, ByVal UserId As String, ByVal Password As String, ByVal MessageType As String, loginID As String)
        strConString = ConnectionString
        EmdeonEligiblityUserID = UserId
        EmdeonEligiblityPassword = Password
        EmdeonEligiblityMessageType = MessageType
        LoginUserID = loginID
    End Sub
    ''' <summary>
    ''' Backing field for the query window; both bucket methods overwrite the window before
    ''' querying, so values a caller assigns beforehand are discarded.
    ''' </summary>
    Private _CreatedDateFrom As String
    Public Property CreateDateFrom() As String
        Get
            Return _CreatedDateFrom
        End Get
        Set(ByVal value As String)
            _CreatedDateFrom = value
        End Set
    End Property
    Private _CreatedDateTo As String
    Public Property CreatedDateTo() As String
        Get
            Return _CreatedDateTo
        End Get
        Set(ByVal value As String)
            _CreatedDateTo = value
        End Set
    End Property
    Public Sub SetEligibilityClaimsBucket(CHouse As String)

        Try
            ' The window runs from yesterday to today, both at midnight on the local clock; in a
            ' custom format string "/" is the current culture's date separator, so under a culture
            ' that uses dots the text comes out dotted instead of slashed.
            CreateDateFrom = Date.Now.Date.AddDays(-1).ToString("MM/dd/yyyy")
            CreatedDateTo = Date.Now.Date.ToString("MM/dd/yyyy")
            Dim DB As DBHelper = New DBHelper(strConString)
            Dim dstClaimsBacket As New DataSet
            Dim ListClaims As New List(Of Emdoen271Response)
            Dim objEligibilityCheck As New EligibilityCheck(strConString, EmdeonEligiblityUserID, EmdeonEligiblityPassword, EmdeonEligiblityMessageType)
            ' CHouse only filters this query and labels the error log; the check method each row
            ' goes to is decided later by the row's own DefaultChouse value.
            dstClaimsBacket = DB.geteligibilityBucket(CreateDateFrom, CreatedDateTo, CHouse)
            ' With no table or no rows the list stays empty and the dispatch loop below is
            ' skipped, so nothing is sent.
            If (dstClaimsBacket.Tables.Count > 0 AndAlso dstClaimsBacket.Tables(0).Rows.Count > 0) Then
                For Each ClaimRows As DataRow In dstClaimsBacket.Tables(0).Rows
                    Dim objRequest As New Emdoen271Response
                    ' A row carries one date of service, so it is used as both the from and the to
                    ' date of the request.
                    objRequest._dosFrom = Convert.ToString(ClaimRows("DOS"))
                    objRequest._dosTo = Convert.ToString(ClaimRows("DOS"))
                    ' Convert.ToDecimal, ToInt32 and ToBoolean throw on a null (DBNull) column,
                    ' and ToInt32 also throws past Int32 range; any such throw jumps to the Catch
                    ' and abandons every row, including ones already read.
                    objRequest._patientID = Convert.ToDecimal(ClaimRows("PatientID"))
                    objRequest._patientLastName = Convert.ToString(ClaimRows("PLName"))
                    objRequest._patientFirstName = Convert.ToString(ClaimRows("PFName"))
                    objRequest._dob = Convert.ToString(ClaimRows("PDOB"))
                    objRequest._insID = Convert.ToInt32(ClaimRows("InsID"))
                    objRequest._policyNumber = Convert.ToString(ClaimRows("PolicyNumber"))
                    objRequest._insName = Convert.ToString(ClaimRows("Insuarance"))
                    objRequest._payerID = Convert.ToString(ClaimRows("PayerID"))
                    ' ClientName is always decrypted, while TaxId and NPI are decrypted only when
                    ' their ISTaxIdEnc or ISNpiEnc flag is true, so both hold plain text
                    ' afterwards whichever way they were stored.
                    objRequest._clientName = Cryptography.Decrypt(Convert.ToString(ClaimRows("ClientName")))
                    objRequest._rel = Convert.ToString(ClaimRows("Relation"))
                    objRequest._gender = Convert.ToString(ClaimRows("Gender"))
                    If (Convert.ToBoolean(ClaimRows("ISTaxIdEnc"))) Then
                        objRequest._taxId = Cryptography.Decrypt(Convert.ToString(ClaimRows("TaxId")))
                    Else
                        objRequest._taxId = Convert.ToString(ClaimRows("TaxId"))
                    End If
                    If (Convert.ToBoolean(ClaimRows("ISNpiEnc"))) Then
                        objRequest._npi = Cryptography.Decrypt(Convert.ToString(ClaimRows("NPI")))
                    Else
                        objRequest._npi = Convert.ToString(ClaimRows("NPI"))
                    End If

                    objRequest._claimNumber = Convert.ToDecimal(ClaimRows("ClaimNumber"))
                    ' Description, other-insurance and status start empty on every request, and
                    ' the inquiry type below is the same fixed "30" for every row.
                    objRequest._271Description = ""
                    objRequest._clientID = Convert.ToInt32(ClaimRows("ClientID"))
                    objRequest._otherInsurance = ""
                    objRequest._status = ""
                    objRequest._chartNumber = Convert.ToString(ClaimRows("ChartNumber"))
                    objRequest._eligibilityInquireType = "30"
                    objRequest._groupNumber = Convert.ToString(ClaimRows("GroupNumber"))
                    objRequest._claimCreatedBy = Convert.ToString(ClaimRows("CreatedBy"))
                    objRequest._LoginID = LoginUserID
                    ' Read per row and used as the dispatch key below; a null column converts to
                    ' empty text, which matches neither named case.
                    objRequest._defaultChouse = Convert.ToString(ClaimRows("DefaultChouse"))
                    ListClaims.Add(objRequest)
                Next
            End If
            ' Dispatch starts only after every row converted, so each EligibilityCheck call gets a
            ' fully built item; an exception inside one call still ends the loop and skips the
            ' remaining items.
            If (ListClaims.Count > 0) Then
                For Each item As Emdoen271Response In ListClaims
                    ' Only the exact values "RPA" and "Trizetto" pick a dedicated method; every
                    ' other value goes to CheckEligibilityProcess.
                    Select Case item._defaultChouse
                        Case "RPA"
                            objEligibilityCheck.CheckEligibilityProcess_RPA(item)
                            Exit Select
                        Case "Trizetto"
                            objEligibilityCheck.CheckEligibilityProcessTriZetto(item)
                            Exit Select
                        Case Else
                            objEligibilityCheck.CheckEligibilityProcess(item)
                            Exit Select
                    End Select
                Next
            End If
        Catch ex As Exception
            ' Only the message and stack trace, prefixed with the clearing-house argument, are
            ' passed on; the exception is not rethrown, so the caller sees a normal return.
            Me.WriteToFile("Clearing House : " & CHouse & "ERROR : " & ex.Message & " , Stack : " & ex.StackTrace)

        End Try
    End Sub
    ''' <summary>
    ''' Same row-to-request mapping as SetEligibilityClaimsBucket, but the query always uses
    ''' "Trizetto", every item goes to CheckEligibilityProcessTriZetto regardless of its
    ''' DefaultChouse, and with no Try block any conversion or check exception propagates to the
    ''' caller.
    ''' </summary>
    Public Sub SetEligibilityClaimsBucketTriZetto()

        CreateDateFrom = Date.Now.Date.AddDays(-1).ToString("MM/dd/yyyy")
        CreatedDateTo = Date.Now.Date.ToString("MM/dd/yyyy")
        Dim DB As DBHelper = New DBHelper(strConString)
        Dim dstClaimsBacket As New DataSet
        Dim ListClaims As New List(Of Emdoen271Response)
        Dim objEligibilityCheck As New EligibilityCheck(strConString, EmdeonEligiblityUserID, EmdeonEligiblityPassword, EmdeonEligiblityMessageType)
        dstClaimsBacket = DB.geteligibilityBucket(CreateDateFrom, CreatedDateTo, "Trizetto")
        If (dstClaimsBacket.Tables.Count > 0 AndAlso dstClaimsBacket.Tables(0).Rows.Count > 0) Then
            For Each ClaimRows As DataRow In dstClaimsBacket.Tables(0).Rows
                Dim objRequest As New Emdoen271Response
                objRequest._dosFrom = Convert.ToString(ClaimRows("DOS"))
                objRequest._dosTo = Convert.ToString(ClaimRows("DOS"))
                objRequest._patientID = Convert.ToDecimal(ClaimRows("PatientID"))
                objRequest._patientLastName = Convert.ToString(ClaimRows("PLName"))
                objRequest._patientFirstName = Convert.ToString(ClaimRows("PFName"))
                objRequest._dob = Convert.ToString(ClaimRows("PDOB"))
                objRequest._insID = Convert.ToInt32(ClaimRows("InsID"))
                objRequest._policyNumber = Convert.ToString(ClaimRows("PolicyNumber"))
                objRequest._insName = Convert.ToString(ClaimRows("Insuarance"))
                objRequest._payerID = Convert.ToString(ClaimRows("PayerID"))
                objRequest._clientName = Cryptography.Decrypt(Convert.ToString(ClaimRows("ClientName")))
                objRequest._rel = Convert.ToString(ClaimRows("Relation"))
                objRequest._gender = Convert.ToString(ClaimRows("Gender"))
                If (Convert.ToBoolean(ClaimRows("ISTaxIdEnc"))) Then
                    objRequest._taxId = Cryptography.Decrypt(Convert.ToString(ClaimRows("TaxId")))
                Else
                    objRequest._taxId = Convert.ToString(ClaimRows("TaxId"))
                End If

                If (Convert.ToBoolean(ClaimRows("ISNpiEnc"))) Then
                    objRequest._npi = Cryptography.Decrypt(Convert.ToString(ClaimRows("NPI")))
                Else
                    objRequest._npi = Convert.ToString(ClaimRows("NPI"))
                End If
                objRequest._claimNumber = Convert.ToDecimal(ClaimRows("ClaimNumber"))
                objRequest._271Description = ""
                objRequest._clientID = Convert.ToInt32(ClaimRows("ClientID"))
                objRequest._otherInsurance = ""
                objRequest._status = ""
                objRequest._chartNumber = Convert.ToString(ClaimRows("ChartNumber"))
                objRequest._eligibilityInquireType = "30"
                objRequest._groupNumber = Convert.ToString(ClaimRows("GroupNumber"))
                objRequest._claimCreatedBy = Convert.ToString(ClaimRows("CreatedBy"))
                objRequest._LoginID = LoginUserID
                objRequest._defaultChouse = Convert.ToString(ClaimRows("DefaultChouse"))
                ListClaims.Add(objRequest)
            Next
        End If
        ' No count check is needed here, since For Each over an empty list simply does nothing.
        For Each item As Emdoen271Response In ListClaims
            objEligibilityCheck.CheckEligibilityProcessTriZetto(item)
        Next

    End Sub

    Public Function WriteToFile(ByVal text As String)
        Dim path As String = LogPath
        Try
        Catch ex As Exception

        End Try
    End Function

End Class
