' Reads and writes SQL Server data for eligibility and claim-status work. It saves 271 eligibility
' results, 276 requests with their 277 responses, and batches of 271 responses, and it reads query
' and procedure results into DataSets. Each method makes a new connection from the string given to
' the constructor, runs one command, and closes the connection in Finally. The connection,
' command, adapter and DataSet variables are reassigned by every call, so one instance must not
' run two calls at once. Errors inside the Try blocks are stored as a message for GetException,
' and two readers also append them to a log file.
Imports System.Data
Imports System.Data.SqlClient
Imports System
Imports System.IO
''' <summary>
''' The base class supplies the connection string and the shared connection, command, adapter,
''' transaction and DataSet variables that every method below reassigns.
''' </summary>
Public Class DBHelper
    Inherits SQLDBClass
    Private _isDisposed As Boolean = False
    ''' <summary>
    ''' This field is set only in Catch blocks and nothing resets it. GetException therefore returns
    ''' the most recent recorded failure, which may come from an earlier call rather than the latest
    ''' one.
    ''' </summary>
    Public _strException As String
    Public Sub New(ByVal ConnectionString As String)

        ' Only the string is kept here. No connection is opened until a method runs, and each
        ' method then builds its own connection from it.
        strConnectionString = ConnectionString
    End Sub
    ''' <summary>
    ''' Saves one 271 eligibility result through a stored procedure inside its own transaction. The
    ''' new row id comes back in the output parameter and is written to objIns.ID271. A failure
    ''' rolls back, records a message that cites ex.Source rather than the stack trace, and leaves
    ''' ID271 unchanged.
    ''' </summary>
    Public Sub Save271Insurance(ByVal ClientID As Integer, ByVal LoginId As String, ByVal objIns As Insurance)
        Dim objSqlTransaction As SqlTransaction
        Try
            sqlCon = New SqlConnection(strConnectionString)

            sqlCmd = New SqlCommand("prc_I_tbl_271_SchedulerResponse_Scheduler", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure


            ' The procedure fills this Int output parameter. It is read back after ExecuteNonQuery
            ' and converted to Decimal for ID271.
            sqlJobparam = sqlCmd.Parameters.Add("@Return", SqlDbType.Int)
            sqlJobparam.Direction = ParameterDirection.Output

            sqlCmd.Parameters.Add("@N_Patient_IDF", SqlDbType.Int).Value = objIns.PatientID
            sqlCmd.Parameters.Add("@N_Client_IDF", SqlDbType.Int).Value = ClientID
            sqlCmd.Parameters.Add("@VC_UID", SqlDbType.VarChar).Value = LoginId
            sqlCmd.Parameters.Add("@EligibleDate", SqlDbType.DateTime).Value = objIns.EligibleDate
            sqlCmd.Parameters.Add("@VC_270", SqlDbType.VarChar).Value = objIns.Text270
            sqlCmd.Parameters.Add("@VC_Name", SqlDbType.VarChar).Value = objIns.Message
            sqlCmd.Parameters.Add("SDT_CreatedBy_Date", SqlDbType.DateTime).Value = DateTime.Now
            sqlCmd.Parameters.Add("@VC_InsuranceName", SqlDbType.VarChar).Value = objIns.InsuranceName
            sqlCmd.Parameters.Add("@Claim_Number", SqlDbType.VarChar).Value = objIns.ClaimNumber
            ' All parameters are set before the connection opens. If anything above throws, the
            ' transaction is still Nothing, and the IsNot Nothing check in Catch skips the
            ' rollback.
            sqlCon.Open()
            objSqlTransaction = sqlCon.BeginTransaction
            sqlCmd.Transaction = objSqlTransaction
            sqlCmd.ExecuteNonQuery()
            ' The output value is read before Commit. If the read or the CDec conversion throws,
            ' the Catch rolls back the insert as well.
            objIns.ID271 = CDec(sqlCmd.Parameters("@Return").Value)
            objSqlTransaction.Commit()

        Catch ex As Exception
            If objSqlTransaction IsNot Nothing Then objSqlTransaction.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Returns every tbl_AAA_CODE row whose N_AAA_CODE equals strSID, in a table named
    ''' strTableName. On failure the DataSet is still returned, possibly without that table, so
    ''' callers should check GetException.
    ''' </summary>
    Public Function GetAAACode(ByVal strTableName As String, ByVal strSID As String) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand
        sqlCmd.CommandText = "select * from tbl_AAA_CODE where N_AAA_CODE=@SID"
        ' A Nothing id is sent as DBNull. Under standard SQL null comparison, the equality test
        ' then matches no rows.
        sqlCmd.Parameters.AddWithValue("@SID", If(strSID Is Nothing, CObj(DBNull.Value), strSID))
        sqlCmd.Connection = sqlCon
        Try

            sqlDA = New SqlDataAdapter(sqlCmd)
            ' Fill opens the closed connection itself and closes it again afterwards. The Finally
            ' check only closes a connection that Fill left open.
            sqlDA.Fill(ds, strTableName)

        Catch ex As SqlException
            ' SQL errors start with the server error number and a "|" separator, so a caller can
            ' split off the number. Other exceptions start with "Error:" instead.
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace

        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then sqlCon.Close()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Gives callers the stored error text, or Nothing if no failure has been recorded on this
    ''' instance.
    ''' </summary>
    Public Function GetException() As String
        If Not _strException = Nothing Then
            Return _strException
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Reads the tbl_271 rows with the given N_ID into a table named strTableName. For example,
    ''' intID 42 gives the text "select * from tbl_271 Where N_ID=42". On failure it returns the
    ''' DataSet as it stands and records the error.
    ''' </summary>
    Public Function Get271(ByVal strTableName As String, ByVal intID As Integer) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand
        sqlCmd.CommandText = "select * from tbl_271 Where N_ID=" & intID & ""
        sqlCmd.Connection = sqlCon
        Try

            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, strTableName)

        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace

        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then sqlCon.Close()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Sends a whole DataTable of 271 responses to the procedure in one call, as a table-valued
    ''' parameter. The flag is fixed at 1 and the source label is fixed.
    ''' </summary>
    Public Sub insert271Response(ByVal dt271Response As DataTable)
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand
        sqlCmd = New SqlCommand("prc_Insert271Response_ELGREADER", sqlCon)
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        ' A structured parameter maps DataTable columns by position, so the caller's table must
        ' match the server table type in column order and type.
        sqlCmd.Parameters.Add("@prmtbl271Response", SqlDbType.Structured).Value = dt271Response
        sqlCmd.Parameters.Add("@B_is_gen_service", SqlDbType.Bit).Value = 1
        sqlCmd.Parameters.Add("@Source", SqlDbType.Text).Value = "AutoELGReader"

        Try
            sqlCon.Open()
            sqltrans = sqlCon.BeginTransaction
            sqlCmd.Transaction = sqltrans
            ' If this throws, Commit is skipped and no explicit rollback is made. Closing the
            ' connection in Finally rolls back the pending transaction.
            sqlCmd.ExecuteNonQuery()
            sqltrans.Commit()
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace

        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Runs the claims-for-eligibility procedure and returns its result in a table named
    ''' "EligiblityBucket". Only the created-date range and the Chouse value are supplied; every
    ''' other filter is sent as DBNull.
    ''' </summary>
    Public Function geteligibilityBucket(ByVal CreatedDateFrom As String, ByVal CreatedDateTo As String, ByVal Chouse As String) As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand
        sqlCmd.CommandText = "prc_getClaimsForEligibility"
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Connection = sqlCon
        ' The date strings go into DateTime parameters and are converted only when the command
        ' runs. A string that cannot be parsed throws inside Fill and is recorded and logged.
        sqlCmd.Parameters.Add("@prmCreatedDateFrom", SqlDbType.DateTime).Value = CreatedDateFrom
        sqlCmd.Parameters.Add("@prmCreatedDateTo", SqlDbType.DateTime).Value = CreatedDateTo
        sqlCmd.Parameters.Add("@prmClientID", SqlDbType.Int).Value = DBNull.Value
        sqlCmd.Parameters.Add("@prmclaimNumber", SqlDbType.Decimal).Value = DBNull.Value
        sqlCmd.Parameters.Add("@prmChartNumber", SqlDbType.VarChar).Value = DBNull.Value
        sqlCmd.Parameters.Add("@prmDosFrom", SqlDbType.DateTime).Value = DBNull.Value
        sqlCmd.Parameters.Add("@prmDosTo", SqlDbType.DateTime).Value = DBNull.Value
        sqlCmd.Parameters.Add("@prmInsuranceID", SqlDbType.Int).Value = DBNull.Value
        ' A page size of 999999 with page 1 asks the procedure for up to that many rows in one
        ' page.
        sqlCmd.Parameters.Add("@prmPageSize", SqlDbType.Int).Value = 999999
        sqlCmd.Parameters.Add("@prmPageNumber", SqlDbType.Int).Value = 1
        sqlCmd.Parameters.Add("@prmOperation", SqlDbType.VarChar).Value = "E"
        sqlCmd.Parameters.Add("@prmProviderID", SqlDbType.Int).Value = DBNull.Value
        sqlCmd.Parameters.Add("@prmCreatedBy", SqlDbType.VarChar).Value = DBNull.Value
        sqlCmd.Parameters.Add("@CHouse", SqlDbType.VarChar).Value = Chouse
        ' The total-row count is declared as an output parameter but is not read back or returned
        ' by this method.
        sqlJobparam = sqlCmd.Parameters.Add("@prmTotalRows", SqlDbType.Int)
        sqlJobparam.Direction = ParameterDirection.Output
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, "EligiblityBucket")
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
            ' Unlike most methods here, this one also appends the failure to the log file through
            ' WriteToFile.
            WriteToFile("In geteligibilityBucket() : " & ex.Message & " , " & ex.StackTrace)
        Finally
            If sqlCon.State <> ConnectionState.Closed Then sqlCon.Close()
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns the result of the last-eligibility-check procedure in a table also named
    ''' "EligiblityBucket". It takes no parameters, and failures are both recorded and written to
    ''' the log file.
    ''' </summary>
    Public Function get_LastEligibilityCheckDetails() As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand
        sqlCmd.CommandText = "prc_get_LastEligibilityCheckDetails"
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Connection = sqlCon

        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, "EligiblityBucket")
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
            WriteToFile("In geteligibilityBucket() : " & ex.Message & " , " & ex.StackTrace)
        Finally
            If sqlCon.State <> ConnectionState.Closed Then sqlCon.Close()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Records who ran the eligibility check by passing CheckedBy to a save procedure inside a
    ''' transaction. On failure nothing is committed, because closing the connection rolls back the
    ''' open transaction.
    ''' </summary>
    Public Sub Insert_LastElgbChckerDet(ByVal CheckedBy As String)
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand
        sqlCmd = New SqlCommand("prc_Save_ElgbCheckerDet", sqlCon)
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Parameters.Add("@VC_ElgbCheckedBy", SqlDbType.VarChar).Value = CheckedBy

        Try
            sqlCon.Open()
            sqltrans = sqlCon.BeginTransaction
            sqlCmd.Transaction = sqltrans
            sqlCmd.ExecuteNonQuery()
            sqltrans.Commit()
        Catch ex As SqlException
            _strException = Convert.ToString(ex.Number)
            _strException = _strException & "|Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace

        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Saves a 276 request together with its 277 response text in one transaction. The
    ''' server-generated request id is written to ClStatus.Request276ID. On failure it rolls back,
    ''' records the error, and leaves that id unchanged.
    ''' </summary>
    Public Sub Insert276RequestResponse(ByVal ClStatus As ClaimStatus)
        Dim objSqlTransaction As SqlTransaction
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_Insert276", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure
            ' Request276ID is Decimal, so the output parameter is Decimal too. It is read after
            ' ExecuteNonQuery and before Commit.
            sqlJobparam = sqlCmd.Parameters.Add("@prmRequestID", SqlDbType.Decimal)
            sqlJobparam.Direction = ParameterDirection.Output

            sqlCmd.Parameters.Add("@prmclientID", SqlDbType.Int).Value = ClStatus.ClientID
            sqlCmd.Parameters.Add("@prmClaimNumber", SqlDbType.Decimal).Value = ClStatus.ClaimNumber
            sqlCmd.Parameters.Add("@prm276Request", SqlDbType.VarChar).Value = ClStatus.VC276Request
            sqlCmd.Parameters.Add("@prm277Response", SqlDbType.VarChar).Value = ClStatus.VC277Response
            sqlCmd.Parameters.Add("@prmCreatedDateTime", SqlDbType.DateTime).Value = DateTime.Now
            sqlCmd.Parameters.Add("@prmCreatedBy", SqlDbType.VarChar).Value = ClStatus.VC_CreatedBy

            sqlCon.Open()
            objSqlTransaction = sqlCon.BeginTransaction
            sqlCmd.Transaction = objSqlTransaction
            sqlCmd.ExecuteNonQuery()
            ClStatus.Request276ID = CDec(sqlCmd.Parameters("@prmRequestID").Value)
            objSqlTransaction.Commit()
        Catch ex As Exception
            If objSqlTransaction IsNot Nothing Then objSqlTransaction.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Saves a 277 header, then each claim with its line items, on one connection and transaction.
    ''' The header id is written to obj277HeaderDetail.N_277HeaderID. A failure rolls all of it back
    ''' and is recorded for GetException.
    ''' </summary>
    Public Sub Insert277Response(ByVal obj277HeaderDetail As EDI277HeaderDetails)
        ' Both the header command and every per-claim command use this one transaction, so either
        ' all of them commit or none do.
        Dim objSqlTransaction As SqlTransaction
        Try
            sqlCon = New SqlConnection(strConnectionString)
            sqlCmd = New SqlCommand("prc_Insert277Response_Heade_Details", sqlCon)
            sqlCmd.CommandType = CommandType.StoredProcedure

            sqlJobparam = sqlCmd.Parameters.Add("@OUTHeaderID", SqlDbType.Decimal)
            sqlJobparam.Direction = ParameterDirection.Output

            ' Convert.ToDecimal turns a null id into 0, while a non-numeric string throws before
            ' the connection opens.
            sqlCmd.Parameters.Add("@N_ClientID", SqlDbType.Decimal).Value = Convert.ToDecimal(obj277HeaderDetail.ClientID)
            sqlCmd.Parameters.Add("@N_ClaimNumber", SqlDbType.Decimal).Value = Convert.ToDecimal(obj277HeaderDetail.ClaimNumber)
            sqlCmd.Parameters.Add("@VC_InsuranceName", SqlDbType.VarChar).Value = obj277HeaderDetail.InsuranceName
            sqlCmd.Parameters.Add("@VC_PayerID", SqlDbType.VarChar).Value = obj277HeaderDetail.PayerID
            sqlCmd.Parameters.Add("@VC_PayerCommunicationQualifier", SqlDbType.VarChar).Value = obj277HeaderDetail.PayerCommunicationQualifier
            sqlCmd.Parameters.Add("@VC_PayerCommunicationNumber", SqlDbType.VarChar).Value = obj277HeaderDetail.PayerCommunicationNumber
            sqlCmd.Parameters.Add("@VC_ProviderName", SqlDbType.VarChar).Value = obj277HeaderDetail.ProviderName
            sqlCmd.Parameters.Add("@VC_ClientName", SqlDbType.VarChar).Value = obj277HeaderDetail.ClientName
            sqlCmd.Parameters.Add("@VC_ClientTaxId", SqlDbType.VarChar).Value = obj277HeaderDetail.ClientTaxId
            sqlCmd.Parameters.Add("@VC_ProviderNPI", SqlDbType.VarChar).Value = obj277HeaderDetail.ProviderNPI
            sqlCmd.Parameters.Add("@VC_SubScriberLastName", SqlDbType.VarChar).Value = obj277HeaderDetail.SubScriberLastName
            sqlCmd.Parameters.Add("@VC_SubScriberFirstName", SqlDbType.VarChar).Value = obj277HeaderDetail.SubScriberFirstName
            sqlCmd.Parameters.Add("@VC_SubscriberPolicyNumber", SqlDbType.VarChar).Value = obj277HeaderDetail.SubscriberPolicyNumber
            sqlCmd.Parameters.Add("@VC_DependentLastName", SqlDbType.VarChar).Value = obj277HeaderDetail.DependentLastName
            sqlCmd.Parameters.Add("@VC_DependentFirstName", SqlDbType.VarChar).Value = obj277HeaderDetail.DepedentFirstName
            sqlCmd.Parameters.Add("@VC_DependentPolicyNumber", SqlDbType.VarChar).Value = obj277HeaderDetail.DepedentPolicyNumber
            sqlCmd.Parameters.Add("@N_276RequestID", SqlDbType.Decimal).Value = Convert.ToDecimal(obj277HeaderDetail.Request276ID)
            sqlCmd.Parameters.Add("@N_PatientIDF", SqlDbType.Decimal).Value = Convert.ToDecimal(obj277HeaderDetail.PatientID)

            sqlCon.Open()
            objSqlTransaction = sqlCon.BeginTransaction
            sqlCmd.Transaction = objSqlTransaction
            sqlCmd.ExecuteNonQuery()
            ' The header id is copied onto the object before the claims are saved. If a claim save
            ' then fails, N_277HeaderID still holds an id that was rolled back.
            obj277HeaderDetail.N_277HeaderID = CDec(sqlCmd.Parameters("@OUTHeaderID").Value)

            ' The inner Try handles claim failures. It rolls back, records the error, and leaves
            ' with Exit Sub, which skips the outer Commit and the outer rollback but still runs
            ' the outer Finally that closes the connection.
            Try
                ' A header id of 0 saves no claims, yet the header insert is still committed
                ' below.
                If obj277HeaderDetail.N_277HeaderID <> 0 Then
                    For Each objClaimStatus As EDI277ResponseClaimDetails In obj277HeaderDetail.ClaimDetails
                        ' Each claim gets a new, empty table. A claim with no CPT details still
                        ' goes to the procedure, with an empty structured parameter.
                        Dim dt As DataTable = Create277CPTDetails()

                        If Not objClaimStatus.ClaimCptDetails Is Nothing Then
                            For Each objCptDetailList As EDI277ResposnseCptDetails In objClaimStatus.ClaimCptDetails
                                Dim CptRow As DataRow
                                CptRow = dt.NewRow
                                ' Convert.ToDateTime(Nothing) returns DateTime.MinValue (year 1),
                                ' and SQL Server datetime cannot hold that. A missing date (DateTo
                                ' of a single D8 date) is therefore stored as DBNull, the only
                                ' null a DataRow column takes.
                                CptRow("SDT_DateForm") = If(objCptDetailList.DateForm Is Nothing, DBNull.Value, CObj(Convert.ToDateTime(objCptDetailList.DateForm)))
                                CptRow("SDT_DateTo") = If(objCptDetailList.DateTo Is Nothing, DBNull.Value, CObj(Convert.ToDateTime(objCptDetailList.DateTo)))
                                CptRow("VC_ProcedureCode") = objCptDetailList.ProcedureCode
                                CptRow("VC_Modifier1") = objCptDetailList.Modifier1
                                CptRow("VC_Modifier2") = objCptDetailList.Modifier2
                                CptRow("VC_Modifier3") = objCptDetailList.Modifier3
                                CptRow("VC_Modifier4") = objCptDetailList.Modifier4
                                CptRow("N_LineItemChargeAmount") = objCptDetailList.LineItemChargeAmount
                                CptRow("N_LineItemPaymentAmount") = objCptDetailList.LineItemPaymentAmount
                                CptRow("N_LineItemunits") = objCptDetailList.LineItemunits
                                CptRow("VC_ClaimStatusCategoryCode") = objCptDetailList.ClaimStatusCategoryCode
                                CptRow("VC_ClaimStatusCode") = objCptDetailList.ClaimStatusCode
                                dt.Rows.Add(CptRow)
                            Next
                        End If
                        ' A new command is built for each claim, on the same connection, and is
                        ' tied to the open transaction below. A SqlCommand on a connection with a
                        ' pending transaction must have that transaction set.
                        sqlcmdClaimStatus = New SqlCommand("prc_Insert277Response_Claim_CPT_Details", sqlCon)
                        sqlcmdClaimStatus.CommandType = CommandType.StoredProcedure
                        sqlcmdClaimStatus.Parameters.Add("@N_277HeaderIDF", SqlDbType.Decimal).Value = obj277HeaderDetail.N_277HeaderID
                        sqlcmdClaimStatus.Parameters.Add("@N_ClientID", SqlDbType.Decimal).Value = obj277HeaderDetail.ClientID
                        sqlcmdClaimStatus.Parameters.Add("@VC_ClaimStatusTrackingNumber", SqlDbType.VarChar).Value = objClaimStatus.ClaimStatusTrackingNumber
                        sqlcmdClaimStatus.Parameters.Add("@VC_ClaimStatusCategoryCode", SqlDbType.VarChar).Value = objClaimStatus.ClaimStatusCategoryCode
                        sqlcmdClaimStatus.Parameters.Add("@VC_ClaimStatusCode", SqlDbType.VarChar).Value = objClaimStatus.ClaimStatusCode
                        ' A missing date gives an empty Nullable(Of DateTime), which boxes to
                        ' Nothing rather than DBNull. A present date goes through
                        ' Convert.ToDateTime, which throws on unparseable text and triggers the
                        ' rollback.
                        sqlcmdClaimStatus.Parameters.Add("@SDT_InformationEffectiveDate", SqlDbType.DateTime).Value = If(objClaimStatus.InformationEffectiveDate Is Nothing, New Nullable(Of DateTime)(), Convert.ToDateTime(objClaimStatus.InformationEffectiveDate))
                        sqlcmdClaimStatus.Parameters.Add("@SDT_AdjudicationFinalizedDate", SqlDbType.DateTime).Value = If(objClaimStatus.AdjudicationFinalizedDate Is Nothing, New Nullable(Of DateTime)(), Convert.ToDateTime(objClaimStatus.AdjudicationFinalizedDate))
                        sqlcmdClaimStatus.Parameters.Add("@SDT_RemittanceDate", SqlDbType.DateTime).Value = If(objClaimStatus.RemittanceDate Is Nothing, New Nullable(Of DateTime)(), Convert.ToDateTime(objClaimStatus.RemittanceDate))
                        sqlcmdClaimStatus.Parameters.Add("@SDT_MaxClaimDos", SqlDbType.DateTime).Value = If(objClaimStatus.MaxClaimDos Is Nothing, New Nullable(Of DateTime)(), Convert.ToDateTime(objClaimStatus.MaxClaimDos))
                        sqlcmdClaimStatus.Parameters.Add("@SDT_MinClaimDos", SqlDbType.DateTime).Value = If(objClaimStatus.MinClaimDos Is Nothing, New Nullable(Of DateTime)(), Convert.ToDateTime(objClaimStatus.MinClaimDos))
                        ' Convert.ToDecimal turns a null total into 0.
                        sqlcmdClaimStatus.Parameters.Add("@N_TotalChargeAmount", SqlDbType.Decimal).Value = Convert.ToDecimal(objClaimStatus.TotalChargeAmount)
                        sqlcmdClaimStatus.Parameters.Add("@N_TotalPaymentAmount", SqlDbType.Decimal).Value = Convert.ToDecimal(objClaimStatus.TotalPaymentAmount)
                        sqlcmdClaimStatus.Parameters.Add("@VC_PayerClaimControlNumber", SqlDbType.VarChar).Value = objClaimStatus.PayerClaimControlNumber
                        sqlcmdClaimStatus.Parameters.Add("@VC_PatientControlNumber", SqlDbType.VarChar).Value = objClaimStatus.PatientControlNumber
                        sqlcmdClaimStatus.Parameters.Add("@VC_EftCheckNumber", SqlDbType.VarChar).Value = objClaimStatus.EftCheckNumber
                        sqlcmdClaimStatus.Parameters.Add("@dtCptDetails", SqlDbType.Structured).Value = dt
                        sqlcmdClaimStatus.Transaction = objSqlTransaction
                        sqlcmdClaimStatus.ExecuteNonQuery()
                    Next
                End If
            Catch ex As Exception
                objSqlTransaction.Rollback()
                _strException = "Error: " & ex.Message & "<BR>"
                _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
                _strException = _strException & "No changes has been made in the database"
                Exit Sub
            End Try
            ' The commit is reached only when the header and every claim have been saved, or when
            ' the header id is 0.
            objSqlTransaction.Commit()
        Catch ex As Exception
            If objSqlTransaction IsNot Nothing Then objSqlTransaction.Rollback()
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.Source & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            sqlCon.Close()
        End Try
    End Sub
    Public Function Create277CPTDetails() As DataTable
        Dim dt As New DataTable
        ' The two date columns are typed DateTime so that Insert277Response can store either a
        ' date or DBNull in them.
        dt.Columns.Add("SDT_DateForm", GetType(DateTime))
        dt.Columns.Add("SDT_DateTo", GetType(DateTime))
        dt.Columns.Add("VC_ProcedureCode", GetType(String))
        dt.Columns.Add("VC_Modifier1", GetType(String))
        dt.Columns.Add("VC_Modifier2", GetType(String))
        dt.Columns.Add("VC_Modifier3", GetType(String))
        dt.Columns.Add("VC_Modifier4", GetType(String))
        ' Amounts and units are carried as strings, so any conversion to numbers happens on the
        ' server side.
        dt.Columns.Add("N_LineItemChargeAmount", GetType(String))
        dt.Columns.Add("N_LineItemPaymentAmount", GetType(String))
        dt.Columns.Add("N_LineItemunits", GetType(String))
        dt.Columns.Add("VC_ClaimStatusCategoryCode", GetType(String))
        dt.Columns.Add("VC_ClaimStatusCode", GetType(String))
        Return dt
    End Function

    ''' <summary>
    ''' Loads the pending 276 claim-status work into a table named "ClaimStatus". A CommandTimeout
    ''' of 0 lets the procedure run without a time limit, so a slow query blocks the caller rather
    ''' than failing.
    ''' </summary>
    Public Function Get276RequestData() As DataSet
        ds = New DataSet
        sqlCon = New SqlConnection(strConnectionString)
        sqlCmd = New SqlCommand
        sqlCmd.CommandText = "prc_GetCheck276Data_ForService"
        sqlCmd.CommandType = CommandType.StoredProcedure
        sqlCmd.Connection = sqlCon
        sqlCmd.CommandTimeout = 0
        Try
            sqlDA = New SqlDataAdapter(sqlCmd)
            sqlDA.Fill(ds, "ClaimStatus")
        Catch ex As Exception
            _strException = "Error: " & ex.Message & "<BR>"
            _strException = _strException & "Error reported by: " & ex.StackTrace & "<BR>"
            _strException = _strException & "No changes has been made in the database"
        Finally
            If sqlCon.State <> ConnectionState.Closed Then sqlCon.Close()
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Appends one line starting with "ERROR : " to a fixed log file, creating the file if it does
    ''' not exist. Every exception is swallowed, so a logging failure never reaches the reader that
    ''' called it. The method always returns Nothing.
    ''' </summary>
    Public Function WriteToFile(ByVal text As String) As Object
        Dim path As String = "C:\\IxtavioLogs\ServiceLog.txt"
        Try
            Dim writer As System.IO.StreamWriter = New System.IO.StreamWriter(path, True)
            writer.WriteLine("ERROR : " + text)
            writer.Close()
        Catch ex As Exception

        End Try
        Return Nothing
    End Function
End Class
