''' <summary>
''' A stand-in for the bank's sign-in service: it signs a customer in by account number alone, with
''' no password, and fills the session keys that HelpDesk.master reads.
''' </summary>
Public Class Login
    Inherits System.Web.UI.Page

    Protected WithEvents uxErStr As Label
    Protected WithEvents uxAccount As TextBox
    Protected WithEvents uxSignIn As Button
    Protected WithEvents uxMessage As Label
    Protected WithEvents form1 As HtmlForm

    ''' <summary>
    ''' Shows the message that a redirect to this page passes in erStr.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        uxErStr.Text = HttpUtility.HtmlEncode(Request.QueryString("erStr"))
    End Sub

    ''' <summary>
    ''' Looks the account up at the WsHelpDesk service and signs its client in.
    ''' </summary>
    Private Sub uxSignIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxSignIn.Click
        Dim accountId As Integer
        If Not Integer.TryParse(uxAccount.Text, accountId) Then
            uxMessage.Text = "Enter an account number."
            Return
        End If

        Dim host As String = ConfigurationManager.ConnectionStrings(Pelravia.Practices.EnterpriseLibrary.Data.ConfigManager.ConnectionStringName).ConnectionString
        Dim client As New MelleLio.WsHelpDesk.Proxy.ClientClient()
        Dim ds As DataSet = client.GetCustomerDetails(accountId, host)
        client.Close()
        If ds.Tables(0).Rows.Count = 0 Then
            uxMessage.Text = "Unknown account number."
            Return
        End If

        Dim customer As DataRow = ds.Tables(0).Rows(0)
        Session("HelpDesk_CustomerId") = customer("CustomerId")
        Session("HelpDesk_AccountId") = accountId
        Session("HostConnectionString") = host
        Session("userlogtime") = Now
        Session("HelpDesk_AccountList") = ds
        Session("HelpDesk_UserId") = customer("UserId")
        Session("Isforgotpassword") = customer("Isforgotpassword")
        Session("HelpDesk_LoginPolicyFailed") = customer("LoginPolicyFailed")
        Response.Redirect("Default.aspx")
    End Sub

End Class
