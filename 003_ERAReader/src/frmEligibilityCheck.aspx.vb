Imports EligibilityCheckHelper

''' <summary>
''' Page that starts an eligibility run and shows when the last run happened and who ran it. The
''' click handler builds an EligiblityClaimBucket from appSettings, runs
''' SetEligibilityClaimsBucket("RPA"), records the run through DBHelper and then refreshes the
''' label.
''' </summary>
Public Class frmEligibilityCheck
    Inherits System.Web.UI.Page

    Public strConString As String = Convert.ToString(System.Configuration.ConfigurationManager.AppSettings("constring"))
    Dim objDBhelper As New DBHelper(strConString)
    Dim ds As New DataSet()

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs on every request, postbacks included. The click handler reloads the label again
        ' after recording the new run.
        GetLastElgbChecker()

    End Sub

    Protected Sub btnCheckEligibility_Click(sender As Object, e As EventArgs) Handles btnCheckEligibility.Click
        Dim strConString As String = Convert.ToString(System.Configuration.ConfigurationManager.AppSettings("constring"))
        Dim strEligibilityId As String = Convert.ToString(System.Configuration.ConfigurationManager.AppSettings("EmdeonEligibilityId"))
        Dim strEligibilityPassword As String = Convert.ToString(System.Configuration.ConfigurationManager.AppSettings("EmdeonEligibilityPassword"))
        ' Reads the same key as the current password, so both password arguments carry the same
        ' value.
        Dim strEligibilityNewPassword As String = Convert.ToString(System.Configuration.ConfigurationManager.AppSettings("EmdeonEligibilityPassword"))
        Dim strUser = "SampleUser"

        If Request.QueryString("uname") IsNot Nothing Then
            strUser = Convert.ToString(Request.QueryString("uname"))
        End If
        ' This overwrites any uname value, so the user passed on and recorded is always
        ' AutoELGReader.
        strUser = "AutoELGReader"
        Dim objEligiblity As New EligibilityCheckHelper.EligiblityClaimBucket(strConString, strEligibilityId, strEligibilityPassword, strEligibilityNewPassword, strUser)
        objEligiblity.SetEligibilityClaimsBucket("RPA")
        ' This is recorded only after SetEligibilityClaimsBucket returns. If that call throws, no
        ' run is recorded.
        objDBhelper.Insert_LastElgbChckerDet(strUser)
        GetLastElgbChecker()

    End Sub

    Public Sub GetLastElgbChecker()

        ds = objDBhelper.get_LastEligibilityCheckDetails()
        If ds.Tables.Count > 0 Then
            If ds.Tables(0).Rows.Count > 0 Then
                ' Only the first row is used, shown as the quoted MM/dd/yyyy HH:mm time (24-hour)
                ' followed by the quoted creator. With no rows, the label keeps its previous text.
                lblLastElgDet.Text = """" + Convert.ToDateTime(ds.Tables(0).Rows(0)("SDT_CreatedOn")).ToString("MM/dd/yyyy HH:mm") + """" + " by " + """" + ds.Tables(0).Rows(0)("VC_ClaimCreatedBy").ToString() + """"
            End If
        End If
    End Sub

End Class
