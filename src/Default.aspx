<%@ Page Language="VB" MasterPageFile="~/HelpDesk.master" %>
<asp:Content ID="Content1" ContentPlaceHolderID="CPH_HelpDesk" runat="server">
    <h3>HelpDesk</h3>
</asp:Content>
