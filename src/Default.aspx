<%@ Page Theme="bank_theme1" %>
<!DOCTYPE html>
<html>
<head runat="server"><title>bank_theme1</title></head>
<body>
<form id="form1" runat="server">
<asp:Image ID="Top1" runat="server" SkinID="top_1" />
<asp:Image ID="Top2" runat="server" SkinID="top_2" AlternateText="page text" />
<asp:Image ID="Top3" runat="server" SkinID="top_3" />
<asp:ImageButton ID="Refresh" runat="server" SkinID="Grid_Refresh" />
<asp:ImageButton ID="Select" runat="server" SkinID="RecordSelector_Click" />
<asp:Calendar ID="Calendar1" runat="server" SkinID="CalendarView" />
<asp:TextBox ID="Name" runat="server" />
<asp:RequiredFieldValidator ID="NameRequired" runat="server" ControlToValidate="Name" ErrorMessage="Name is required" EnableClientScript="false" />
<asp:Button ID="Send" runat="server" Text="Send" />
<asp:ValidationSummary ID="Summary" runat="server" SkinID="ValidationSummary" />
</form>
</body>
</html>
