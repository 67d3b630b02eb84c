' Master page that wraps the help desk pages: it sends visitors without a help desk customer id in
' session back to login, fills the header from web service proxies and session values, and copies
' menu and account state from session into hidden fields. Init runs before Load, and its redirect
' ends the request, so Load's service calls only run for sessions holding a customer id. Load
' closes each proxy after use, and its Finally aborts both field proxies.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Data
Imports Pelravia.Bank.SessionHelper
Imports System.Text
Imports Pelravia.UserControls
Imports System.Configuration
Imports Pelravia.Practices.EnterpriseLibrary.Data
Imports MelleLio.WsHelpDesk.Proxy
Imports System.Threading

Partial Class HelpDesk
    Inherits System.Web.UI.MasterPage

#Region " Variables & Properties "


    ''' <summary>
    ''' Both proxies are created with the page instance and used once per request in Load; the
    ''' Finally block aborts them whether or not their calls succeeded.
    ''' </summary>
    Private proxyClient As New ClientClient
    Private proxyAppGlobal As New AppGlobalClient
    ''' <summary>
    ''' Read once per page instance; when it is false, Load hides the change-login-name link and its
    ''' literal on every request.
    ''' </summary>
    Private isNaverChangeLoginName As Boolean = CBool(ConfigurationManager.AppSettings("isNaverChangeLoginName"))

    ''' <summary>
    ''' A default profile object is returned corresponding to the current HttpContext.
    ''' </summary>
    Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
        Get
            Return CType(Context.Profile, System.Web.Profile.DefaultProfile)
        End Get
    End Property

    ''' <summary>
    ''' Returns the Application object, which gives you access to the properties, methods and events of the wrapped Application class I.e ASP.global_asax
    ''' </summary>
    Protected ReadOnly Property ApplicationInstance() As ASP.global_asax
        Get
            Return CType(Context.ApplicationInstance, ASP.global_asax)
        End Get
    End Property
#End Region


    ''' <summary>
    ''' This event is used to initialize the requesting control.
    ''' </summary>
    Protected Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init

        ' The message board starts hidden on every request.
        uxMessageBoardDiv.Visible = False

        If ConfigurationManager.AppSettings("CompanyName") IsNot Nothing Then
            uxCompanyName.Text = ConfigurationManager.AppSettings("CompanyName")
        End If

        ' With no customer id the labels are hidden and the session is cleared and abandoned, so
        ' the login page starts with a fresh session and shows the expiry text passed in erStr.
        If Session("HelpDesk_CustomerId") Is Nothing Then
            lblUserName_Text.Visible = False
            lblDateTime_Text.Visible = False
            lblUserName_Val.Visible = False
            lblDateTime_Val.Visible = False
            lnkLogout.Text = "Back To Login"

            Me.Session.Clear()
            Me.Session.Abandon()

            ' Response.Redirect with a single argument ends the response by throwing
            ' ThreadAbortException, so Load is not reached for an expired session.
            Me.Response.Redirect("Login.aspx?erStr=Your interactive session is expired, Re-login please.")
        End If
    End Sub

    ''' <summary>
    ''' This event is used to load the requesting control.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim ds As DataSet = New DataSet()

        Try

            If Not IsPostBack Then

                Dim appGlobal As New AppGlobalClient()

                lblPoweredBy.Text = appGlobal.GetPoweredBy

                appGlobal.Close()

                ' Any non-empty theme value selects the same stylesheet.
                If Not String.IsNullOrEmpty(Session("Theme")) Then
                    dynamicStyleSheet.Href = "css/StyleSheet_Master.css"
                End If

            End If

            ' Caches the output on the server only and keeps the page out of the browser history.
            Response.Cache.SetCacheability(HttpCacheability.Server)
            Response.Cache.SetAllowResponseInBrowserHistory(False)
            If Not isNaverChangeLoginName Then
                uxChangeLoginNamelnk.Visible = False
                uxlnkHtmlLit.Visible = False
            End If
            If Session("HelpDesk_CustomerId") Is Nothing Then
                lblUserName_Text.Visible = False
                lblDateTime_Text.Visible = False
                lblUserName_Val.Visible = False
                lblDateTime_Val.Visible = False
                lnkLogout.Text = "Back To Login"

            Else

                ' Details are looked up by the account id in session, not the customer id; a
                ' missing account id converts to 0. Only the first row of the first table supplies
                ' the client name.
                ds = proxyClient.GetCustomerDetails(CInt(Session("HelpDesk_AccountId")), CStr(Session("HostConnectionString")))
                proxyClient.Close()
                If ds.Tables(0).Rows.Count > 0 Then

                    lblUserName_Val.Text = ds.Tables(0).Rows(0).Item("ClientName").ToString()
                    If Not String.IsNullOrEmpty(Session("userlogtime")) Then
                        ' The format gives 24-hour time with an AM/PM designator appended.
                        lblDateTime_Val.Text = CDate(Session("userlogtime")).ToString("dd/MM/yyyy HH:mm:ss tt")
                    End If
                End If
            End If

            ''Security information. any bank securuty related note on top of page

            If Not Me.Page.IsPostBack Then
                Try
                    ' Each branch builds its text and then clears it, so the label ends up empty
                    ' unless an exception message is appended in the Catch below.
                    If Not String.IsNullOrEmpty(ConfigManager.ConnectionStringName) Then
                        uxSecureInfo.Text = "currently connected to: " & ConfigManager.ConnectionStringName.ToLower()
                        uxSecureInfo.Text = ""
                    End If

                    If ConfigurationManager.ConnectionStrings(ConfigManager.ConnectionStringName) IsNot Nothing Then
                        Dim connectionString As String = ConfigurationManager.ConnectionStrings(ConfigManager.ConnectionStringName).ConnectionString
                        ' Splitting on both ';' and '=' puts values at odd indexes: "Data
                        ' Source=srv;Initial Catalog=db" becomes [Data Source, srv, Initial
                        ' Catalog, db], giving "srv@db". A string with fewer than four parts
                        ' throws and lands in the Catch.
                        uxSecureInfo.Text = uxSecureInfo.Text + "<br/>" + "branch: " + connectionString.Split(CChar(";"), CChar("="))(1) + "@" + connectionString.Split(CChar(";"), CChar("="))(3)
                        uxSecureInfo.Text = ""
                    End If
                    If ConfigurationManager.ConnectionStrings("BankHoConnectionString") IsNot Nothing Then
                        Dim connectionString As String = ConfigurationManager.ConnectionStrings("BankHoConnectionString").ConnectionString
                        uxSecureInfo.Text = uxSecureInfo.Text + "<br/>" + "ho: " + connectionString.Split(CChar(";"), CChar("="))(1) + "@" + connectionString.Split(CChar(";"), CChar("="))(3)
                        uxSecureInfo.Text = ""
                    End If
                    'Check if we are redirected form some other page with a message, if so convey it to the user - Security Reasons etc
                Catch ex As Exception
                    ' Because the text is cleared above, an error message is the only thing this
                    ' block leaves visible.
                    uxSecureInfo.Text += "<br/>" + ex.Message
                End Try

                If Not String.IsNullOrEmpty(Request("reason")) Then
                    uxSecureInfo.Text = uxSecureInfo.Text + "<br/>" + Request("reason")
                    uxSecureInfo.Text = ""
                End If
            End If
            ' Only on postbacks with the bytes_transfer setting true, one line holding the time,
            ' the request content length and the path is appended to bytes_transfer.log in the
            ' application root; a write failure is shown in the secure info label.
            If Me.Page.IsPostBack AndAlso Not String.IsNullOrEmpty(ConfigurationSettings.AppSettings.Get("bytes_transfer")) AndAlso CBool(ConfigurationSettings.AppSettings.Get("bytes_transfer")) Then
                Try
                    Dim msg = String.Format("{0} {1} : {2} {3}", Now.ToString(), Me.Request.ContentLength, Me.Request.Path, vbNewLine)
                    System.IO.File.AppendAllText(Server.MapPath("~/bytes_transfer.log"), msg)
                Catch ex As Exception
                    uxSecureInfo.Text += "<br/>" + ex.Message
                End Try
            End If

            ds = Nothing
            ' The account list must already be in session with at least two tables; a missing list
            ' throws and is reported by the general Catch. The menu written out is an empty table.
            ds = CType(Session("HelpDesk_AccountList"), DataSet)

            If ds.Tables(1).Rows.Count > 0 Then

                Dim sbAccount As New StringBuilder

                sbAccount.Append("<table class='AccountMenuTable' cellspacing='0' cellpadding='0' border='0' >")

                sbAccount.Append("</table>")

                uxAccountMenue.Text = sbAccount.ToString()

            End If

            ' Access logs are fetched once per session; a non-empty msg means failure, nothing is
            ' stored, and the fetch is tried again on the next load.
            If Session("AccessLogs") Is Nothing Then
                Dim AccessLogsDs As New DataSet()
                Dim msg As String = Nothing
                Dim user As New AuthenticationClient()
                AccessLogsDs = user.GetAccessLogs(Pelravia.Bank.SessionHelper.User.UserId, msg)
                user.Close()
                If Not String.IsNullOrEmpty(msg) Then

                    MessageBox.Show(msg)

                Else

                    Session("AccessLogs") = AccessLogsDs.Tables(0)
                End If
                AccessLogsDs = Nothing
            End If
            ' The module name is fetched on every request, postbacks included.
            uxModuleName.Text = proxyAppGlobal.GetModuleName(Pelravia.Bank.SessionHelper.User.UserId)
            proxyAppGlobal.Close()
        Catch tex As ThreadAbortException
            'Do nothing

        Catch ex As Exception
            ' Any other error is shown to the user and the rest of the Try is skipped.
            MessageBox.Show(ex.Message)
        Finally
            ds = Nothing
            ' A failed call skips the Close above; Abort releases that client and leaves a closed one as it is.
            proxyClient.Abort()
            proxyAppGlobal.Abort()
        End Try

        ' These run after the Try, so the hidden fields are filled even when a service call
        ' failed.
        uxHActParentMenuId.Value = CStr(Session("HelpDesk_ActiveParentMenuId"))
        uxHActChildMenuId.Value = CStr(Session("HelpDesk_ActiveChildMenuId"))
        uxHActAccountId.Value = CStr(Session("HelpDesk_AccountId"))
        uxHLoginPolicyFailed.Value = CStr(Session("HelpDesk_LoginPolicyFailed"))
        ' A missing flag converts to False, leaving the left menu visible.
        If CBool(Session("HelpDesk_LoginPolicyFailed")) Then
            uxTableLeftMenu.Visible = False
        End If

        ' Sessions flagged with a forgotten password are kept on the change password page, which
        ' is excluded so it does not redirect to itself.
        If Session("Isforgotpassword") = 1 And Not Me.Page.AppRelativeVirtualPath = "~/ChangePassword.aspx" Then
            Response.Redirect("ChangePassword.aspx")
        End If

    End Sub

    ''' <summary>
    ''' Clears and abandons the session before going to login, so no help desk values survive the
    ''' logout.
    ''' </summary>
    Private Sub lnkLogout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkLogout.Click

        Session.Clear()
        Session.Abandon()

        Response.Redirect("~/login.aspx")

    End Sub

End Class
