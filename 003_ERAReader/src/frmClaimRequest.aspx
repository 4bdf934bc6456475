<%@ Page Language="C#" AutoEventWireup="false" CodeBehind="frmClaimRequest.aspx.vb" Inherits="ERAReader.frmClaimRequest" %>

<!DOCTYPE html>
<html>
<head id="Head1" runat="server">
    <title>Claim Request</title>
    <script type="text/javascript">
        function AlertMessage() {
            alert(document.getElementById('hdErrorMsg').value);
        }
    </script>
</head>
<body>
    <form id="form1" runat="server">
        <asp:ScriptManager ID="scriptManagerId" runat="server" />
        <ajaxToolkit:ModalPopupExtender ID="mdlPopup" runat="server" TargetControlID="pnlPopup" PopupControlID="pnlPopup" BackgroundCssClass="modalBackground" />
        <asp:Panel ID="pnlPopup" runat="server" style="display: none">
            <img id="imgLoad" runat="server" alt="Loading..." />
        </asp:Panel>
        <asp:UpdatePanel ID="UpatePanel1" runat="server">
            <ContentTemplate>
                <table>
                    <tr>
                        <td><asp:Label ID="Label1" runat="server" Text="Patient Id" /></td>
                        <td><asp:TextBox ID="tbPatientId" runat="server" /></td>
                        <td><asp:Label ID="Label3" runat="server" Text="Client" /></td>
                        <td>
                            <asp:DropDownList ID="ddlClient" runat="server" DataValueField="ClientID" DataTextField="ClientName" />
                            <asp:RequiredFieldValidator ID="reqlddlClient" runat="server" ControlToValidate="ddlClient" InitialValue="--Select---" ErrorMessage="Select a client" ValidationGroup="Generate" />
                        </td>
                        <td><asp:Label ID="Label2" runat="server" Text="Date" /></td>
                        <td><asp:TextBox ID="tbDate" runat="server" /></td>
                    </tr>
                </table>
                <asp:Button ID="btnReadResponse" runat="server" Text="Read Response" />
                <asp:Button ID="btnSegregate" runat="server" Text="Segregate" />
                <asp:Button ID="btnEMDEON" runat="server" Text="EMDEON" />
                <asp:Button ID="btnSegregateNonERA" runat="server" Text="Segregate Non ERA" />
                <asp:Button ID="btnUpdateClaims" runat="server" Text="Update Claims" />
                <asp:Button ID="btnGetClaimStatus" runat="server" Text="Get Claim Status" />
                <asp:Button ID="btnRPA" runat="server" Text="RPA" OnClick="btnRPA_Click" />
                <asp:Button ID="btnTriZetto" runat="server" Text="TriZetto" />
                <asp:Button ID="Button2" runat="server" Text="Read RPA 277" OnClick="Button2_Click1" />
                <br />
                <asp:Button ID="btnERAOld" runat="server" Text="ERA (old)" />
                <asp:Button ID="btnERASegerate" runat="server" Text="Segregate ERA" />
                <asp:Button ID="btnReadERA" runat="server" Text="Read ERA" />
                <asp:Button ID="Button1" runat="server" Text="Test Connection" />
                <br />
                <asp:Button ID="btnERA" runat="server" Text="ERA" />
                <asp:Button ID="btnERASegerateFORIT" runat="server" Text="Segregate ERA (IT)" />
                <asp:Button ID="btnReadERAFORIT" runat="server" Text="Read ERA (IT)" />
                <br />
                <asp:Button ID="btnGenerateClaim" runat="server" Text="Generate Claim" ValidationGroup="Generate" />
                <asp:CheckBox ID="chkITSRequest" runat="server" Text="Send to ITS" />
                <asp:CheckBox ID="chkIsIxtavioClaim" runat="server" Text="Ixtavio claim" />
                <br />
                <asp:TextBox ID="tbRequest" runat="server" TextMode="MultiLine" Rows="15" Columns="120" />
                <br />
                <asp:TextBox ID="tbResponse" runat="server" TextMode="MultiLine" Rows="15" Columns="120" />
                <asp:HiddenField ID="hdErrorMsg" runat="server" />
            </ContentTemplate>
        </asp:UpdatePanel>
    </form>
</body>
</html>
