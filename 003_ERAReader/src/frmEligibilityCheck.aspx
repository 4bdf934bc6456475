<%@ Page Language="C#" AutoEventWireup="false" Async="true" CodeBehind="frmEligibilityCheck.aspx.vb" Inherits="ERAReader.frmEligibilityCheck" %>

<!DOCTYPE html>
<html>
<head runat="server">
    <title>Eligibility Check</title>
</head>
<body>
    <form id="form1" runat="server">
        <asp:Label ID="Label3" runat="server" Text="Check eligibility of the claims created yesterday" />
        <asp:Button ID="btnCheckEligibility" runat="server" Text="Check Eligibility" />
        <br />
        <asp:Label ID="Label2" runat="server" Text="Last check: " />
        <asp:Label ID="lblLastElgDet" runat="server" />
    </form>
</body>
</html>
