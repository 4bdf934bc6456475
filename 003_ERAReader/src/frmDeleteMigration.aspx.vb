Imports System.Configuration
Imports System.Web
Imports System.Web.UI.WebControls
Imports System.Data.SqlClient

Imports ERAReader.BL
Imports ERAReader.BO
Imports JalteTix

''' <summary>
''' Page that queues clients for deletion and then deletes them, plus a date search over the queued
''' records. On first load, LoadClients fills a checkbox list from BL.DeleteMigration. On the delete
''' click, each checked client is first recorded through InsertDeletedClients. The page then fetches
''' the clients ready for deletion, caches that table in Session, and calls DeleteClients for each
''' checked client found in it, using that row's date. Each client's failure is logged and skipped,
''' so one bad client does not stop the others. The page then redirects to itself. The search button
''' and grid paging both run searchDeletedClient, which binds results by date.
''' </summary>
Public Class frmDeleteMigration
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Used only when failures are written through Logger.LogToDB.
    ''' </summary>
    Dim strConString As String = ConfigurationSettings.AppSettings("constring")
    Private i As Integer = 0

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Skipped on postback so the checkbox list and the user's selections survive through view
        ' state until the click handler reads them.
        If Page.IsPostBack = False Then

            LoadClients()
        End If
    End Sub

    Private Sub LoadClients()

        Dim objDeleteClient As New BL.DeleteMigration
        Dim dsClients As New DataSet
        dsClients = objDeleteClient.GetClientList()

        chkDeleteClient.Items.Clear()

        For Each dr As DataRow In dsClients.Tables(0).Rows

            Dim chkItem As New ListItem
            ' The Value holds the ClientId, which DeleteClients parses back with CInt. The Text
            ' holds the ClientCode, which is also stored on the record.
            chkItem.Value = dr("ClientId").ToString().Trim()
            chkItem.Text = dr("ClientCode").ToString().Trim()

            chkDeleteClient.Items.Add(chkItem)

        Next
    End Sub

    Private Sub DeleteClients(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteClient.Click

        ' A single BO instance is reused for every checked client and for the lookup, so fields
        ' set earlier (ClientID, isInsert, IsPartial, userCode) carry into later calls unless
        ' overwritten.
        Dim objMigItem As New BO.DeleteMigartion
        Dim objMig As New BL.DeleteMigration()
        Dim dsDeleteClients As New DataSet()

        For Each chkItem As ListItem In chkDeleteClient.Items
            If chkItem.Selected = True Then
                Try
                    objMigItem.ClientID = CInt(chkItem.Value)
                    ' Every timestamp on this page, including the error log time, is shifted by
                    ' the same 570 minutes, so stored and compared dates stay consistent.
                    objMigItem.DeletedDate = DateTime.Now.AddMinutes(570)
                    objMigItem.clientCode = chkItem.Text.ToString().Trim()
                    objMigItem.isDeleted = False
                    ' If uName is missing, userCode is not set and keeps whatever value it already
                    ' had.
                    If Request.QueryString("uName") IsNot Nothing Then
                        objMigItem.userCode = Request.QueryString("uName")
                    End If
                    objMig.InsertDeletedClients(objMigItem)
                Catch ex As Exception
                    Dim errString As String
                    Dim lastError As Exception = Server.GetLastError()
                    errString = "Error in : " + ex.Source + " ; " + "Description : " + ex.Message + " ; "
                    errString += " Stack Trace : " + ex.StackTrace.ToString()

                    objMigItem.errMsg = errString
                    objMigItem.isInsert = True
                    objMig.LogError(objMigItem)
                    Logger.LogToDB(strConString, MessageType.Information, errString, SourceType.Application, SessionManager.LoginID, DateTime.Now.AddMinutes(570), True)
                    Server.ClearError()
                End Try

            End If
        Next

        ' The lookup asks for rows ready for deletion as of the current shifted time.
        objMigItem.DeletedDate = DateTime.Now.AddMinutes(570)
        objMigItem.isReadyForDeletion = True
        dsDeleteClients = objMig.GetDeletedClientList(objMigItem)

        ' The table is stored in Session and read back inside the loop below.
        Session("ClientsForDeletion") = dsDeleteClients.Tables(0)

        ' With no rows, nothing is deleted, but the page still redirects.
        If dsDeleteClients.Tables(0).Rows.Count > 0 Then

            For Each chkItem As ListItem In chkDeleteClient.Items
                If chkItem.Selected = True Then
                    Dim dtClients As New DataTable
                    dtClients = CType(Session("ClientsForDeletion"), DataTable)

                    Try
                        Dim foundRows() As DataRow
                        ' For example, Value 42 gives the filter ClientID='42'. If no row matches,
                        ' foundRows(0) throws and the Catch skips that client.
                        foundRows = dtClients.Select("ClientID='" & chkItem.Value & "'")

                        objMigItem.ClientID = CInt(chkItem.Value)
                        objMigItem.IsPartial = True
                        ' The date comes from column 1 of the matched row, not from the current
                        ' time.
                        objMigItem.DeletedDate = CDate(foundRows(0)(1).ToString())
                        If Request.QueryString("uName") IsNot Nothing Then
                            objMigItem.userCode = Request.QueryString("uName")
                        End If

                        objMig.DeleteClients(objMigItem)

                    Catch ex As Exception

                        Dim errString As String
                        Dim lastError As Exception = Server.GetLastError()
                        errString = "Error in : " + ex.Source + " ; " + "Description : " + ex.Message + " ; "
                        errString += " Stack Trace : " + ex.StackTrace.ToString()

                        objMigItem.errMsg = errString
                        ' isInsert False marks this failure as belonging to the deletion stage.
                        objMigItem.isInsert = False
                        objMig.LogError(objMigItem)
                        Logger.LogToDB(strConString, MessageType.Information, errString, SourceType.Application, SessionManager.LoginID, DateTime.Now.AddMinutes(570), True)
                        Server.ClearError()
                    End Try

                End If
            Next
        End If
        ClearSelection()
    End Sub

    Private Sub ClearSelection()
        ' Response.Redirect ends the request. The fresh request reloads the client list unchecked,
        ' and a browser refresh does not resend the delete.
        Response.Redirect("frmDeleteMigration.aspx")
    End Sub

    Private Sub searchDeletedClient(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim dsDeleteClients As New DataSet()

        Dim objMigItem As New BO.DeleteMigartion
        Dim objMig As New BL.DeleteMigration()

        ' When the text is not a date, an empty table is added so that Tables(0) exists and the
        ' no-records branch runs.
        If IsDate(txtDate.Text) Then
            objMigItem.DeletedDate = CDate(txtDate.Text)

            objMigItem.isReadyForDeletion = False

            dsDeleteClients = objMig.GetDeletedClientList(objMigItem)
        Else
            dsDeleteClients.Tables.Add()
        End If

        ' A new search resets to the first page. Paging passes the grid as sender, so the page
        ' index it sets is kept.
        If sender Is btnSearch Then dgMigrationList.CurrentPageIndex = 0
        If dsDeleteClients.Tables(0).Rows.Count > 0 Then
            dgMigrationList.DataSource = dsDeleteClients
            dgMigrationList.DataBind()

            rec.Style.Add("display", "")
            tdNoRec.Style.Add("display", "none")
        Else
            dgMigrationList.DataSource = Nothing
            dgMigrationList.DataBind()
            rec.Style.Add("display", "none")
            tdNoRec.Style.Add("display", "")
        End If
    End Sub

    Public Sub Grid_PageChanged(ByVal sender As Object, ByVal e As DataGridPageChangedEventArgs)
        dgMigrationList.CurrentPageIndex = e.NewPageIndex
        ' Reruns the search with the current date text, so the grid needs no cached data between
        ' pages.
        searchDeletedClient(sender, e)
    End Sub

End Class
