<%@ Page Language="C#" AutoEventWireup="false" CodeBehind="Default.aspx.vb" Inherits="CalcManager._Default" %>
<%-- The page's code is the Visual Basic of Default.aspx.vb, built into bin. Mono has no Visual Basic page compiler, so the directive says C#: the markup holds no code. --%>
<%@ Register Assembly="WebControls" Namespace="Infragistics.WebUI.UltraWebCalcManager" TagPrefix="igcalc" %>
<%@ Register Assembly="WebControls" Namespace="Infragistics.WebUI.UltraWebGrid" TagPrefix="igtbl" %>
<%@ Register Assembly="WebControls" Namespace="Infragistics.WebUI.WebSchedule" TagPrefix="igsch" %>
<!DOCTYPE html>
<html>
<head>
    <title>CalcManager</title>
</head>
<body>
    <form id="form1" runat="server">
        <igcalc:UltraWebCalcManager ID="UltraWebCalcManager1" runat="server" />
        <igtbl:UltraWebGrid ID="UltraWebGrid1" runat="server" />
        <igsch:WebDateChooser ID="WebDateChooser1" runat="server" />
    </form>
</body>
</html>
