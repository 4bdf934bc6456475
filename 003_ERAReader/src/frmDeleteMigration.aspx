<%@ Page Language="C#" AutoEventWireup="false" CodeBehind="frmDeleteMigration.aspx.vb" Inherits="ERAReader.frmDeleteMigration" %>

<!DOCTYPE html>
<html>
<head id="h1" runat="server">
    <title>Delete Migration</title>
</head>
<body>
    <form id="form1" runat="server">
        <asp:ScriptManager ID="scManager" runat="server" />
        <ajaxToolkit:ModalPopupExtender ID="mdlPopup" runat="server" TargetControlID="pnlPopup" PopupControlID="pnlPopup" BackgroundCssClass="modalBackground" />
        <asp:Panel ID="pnlPopup" runat="server" style="display: none">
            <img id="imgLoad" runat="server" alt="Loading..." />
        </asp:Panel>
        <asp:UpdatePanel ID="udpnl" runat="server">
            <ContentTemplate>
                <table>
                    <tr>
                        <td>
                            <asp:Label ID="lblSelect" runat="server" Text="Select the clients to delete" />
                            <asp:CheckBox ID="chkParent" runat="server" Text="All" />
                            <asp:CheckBoxList ID="chkDeleteClient" runat="server" RepeatColumns="6" />
                            <asp:Button ID="btnDeleteClient" runat="server" Text="Delete" />
                        </td>
                    </tr>
                    <tr>
                        <td>
                            <asp:Label ID="lblSearch" runat="server" Text="Deletion date" />
                            <asp:TextBox ID="txtDate" runat="server" />
                            <asp:Button ID="btnSearch" runat="server" Text="Search" />
                        </td>
                    </tr>
                    <tr>
                        <td><asp:Label ID="lblMigration" runat="server" Text="Queued deletions" /></td>
                    </tr>
                    <tr>
                        <td id="rec" runat="server">
                            <asp:DataGrid ID="dgMigrationList" runat="server" AllowPaging="true" PageSize="10" OnPageIndexChanged="Grid_PageChanged" />
                        </td>
                    </tr>
                    <tr>
                        <td id="tdNoRec" runat="server" style="display: none">No records found.</td>
                    </tr>
                    <tr>
                        <td><asp:Label ID="lblError" runat="server" /></td>
                    </tr>
                </table>
            </ContentTemplate>
        </asp:UpdatePanel>
    </form>
</body>
</html>
