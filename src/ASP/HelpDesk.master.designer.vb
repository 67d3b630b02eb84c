Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class helpdesk_master
    Inherits Global.HelpDesk

    Private __Template_CPH_HelpDesk As System.Web.UI.ITemplate
    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object

    <DebuggerNonUserCode()> _
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/HelpDesk.master"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            __initialized = True
        End If
        ContentPlaceHolders.Add("cph_helpdesk")
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Web.UI.TemplateContainerAttribute(GetType(System.Web.UI.MasterPage)), _
     System.Web.UI.TemplateInstanceAttribute(System.Web.UI.TemplateInstance.Single)> _
    Public Overridable Property Template_CPH_HelpDesk() As System.Web.UI.ITemplate
        Get
            Return Me.__Template_CPH_HelpDesk
        End Get
        Set(ByVal value As System.Web.UI.ITemplate)
            Me.__Template_CPH_HelpDesk = value
        End Set
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControlTitle() As HtmlTitle
        Dim title As New HtmlTitle()
        Dim parser As IParserAccessor = title
        parser.AddParsedSubObject(New LiteralControl("NORTHWIND FINANCIAL"))
        Return title
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlBootstrapLink() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "css/bootstrap.min.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        Return link
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControldynamicStyleSheet() As HtmlLink
        Dim link As New HtmlLink()
        dynamicStyleSheet = link
        link.Href = "css/StyleSheet_Master.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        link.ID = "dynamicStyleSheet"
        Return link
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlCalendarLink() As HtmlLink
        Dim link As New HtmlLink()
        link.Href = "App_Themes/bank_theme1/CSS/CalendarControl.css"
        CType(link, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(link, IAttributeAccessor).SetAttribute("type", "text/css")
        Return link
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlHead1() As HtmlHead
        Dim headControl As New HtmlHead("head")
        Head1 = headControl
        headControl.ID = "Head1"
        Dim titleControl As HtmlTitle = __BuildControlTitle()
        Dim parser As IParserAccessor = headControl
        parser.AddParsedSubObject(titleControl)
        Dim bootstrapLink As HtmlLink = __BuildControlBootstrapLink()
        parser.AddParsedSubObject(bootstrapLink)
        Dim styleSheetLink As HtmlLink = __BuildControldynamicStyleSheet()
        parser.AddParsedSubObject(styleSheetLink)
        Dim calendarLink As HtmlLink = __BuildControlCalendarLink()
        parser.AddParsedSubObject(calendarLink)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 2846, True))
        Return headControl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlImage2() As System.Web.UI.WebControls.Image
        Dim logo As New System.Web.UI.WebControls.Image()
        Image2 = logo
        logo.ApplyStyleSheetSkin(Me.Page)
        logo.ID = "Image2"
        logo.ImageUrl = "~/images/Logo.png"
        Return logo
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxCompanyName() As Label
        Dim lbl As New Label()
        uxCompanyName = lbl
        lbl.ApplyStyleSheetSkin(Me.Page)
        lbl.ID = "uxCompanyName"
        lbl.Text = ""
        lbl.Visible = True
        Return lbl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLabel4() As Label
        Dim lbl As New Label()
        Label4 = lbl
        lbl.ApplyStyleSheetSkin(Me.Page)
        lbl.ID = "Label4"
        lbl.ForeColor = System.Drawing.Color.White
        Return lbl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblUserName_Text() As Label
        Dim lbl As New Label()
        lblUserName_Text = lbl
        lbl.ApplyStyleSheetSkin(Me.Page)
        lbl.ID = "lblUserName_Text"
        lbl.Text = " Welcome:"
        Return lbl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblUserName_Val() As Label
        Dim lbl As New Label()
        lblUserName_Val = lbl
        lbl.ApplyStyleSheetSkin(Me.Page)
        lbl.ID = "lblUserName_Val"
        lbl.Text = ""
        Return lbl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxModuleName() As Label
        Dim lbl As New Label()
        uxModuleName = lbl
        lbl.ApplyStyleSheetSkin(Me.Page)
        lbl.ID = "uxModuleName"
        lbl.ForeColor = System.Drawing.Color.White
        lbl.Visible = False
        Return lbl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblDateTime_Text() As Label
        Dim lbl As New Label()
        lblDateTime_Text = lbl
        lbl.ApplyStyleSheetSkin(Me.Page)
        lbl.ID = "lblDateTime_Text"
        lbl.Text = "Last Login:"
        Return lbl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblDateTime_Val() As Label
        Dim lbl As New Label()
        lblDateTime_Val = lbl
        lbl.ApplyStyleSheetSkin(Me.Page)
        lbl.ID = "lblDateTime_Val"
        lbl.Text = ""
        Return lbl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxChangeLoginNamelnk() As LinkButton
        Dim lnk As New LinkButton()
        uxChangeLoginNamelnk = lnk
        lnk.ApplyStyleSheetSkin(Me.Page)
        lnk.ID = "uxChangeLoginNamelnk"
        lnk.Visible = False
        lnk.Font.Bold = True
        lnk.ToolTip = "Change Login Name"
        lnk.Text = "Change Login Name"
        Return lnk
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxlnkHtmlLit() As Literal
        Dim lit As New Literal()
        uxlnkHtmlLit = lit
        lit.ID = "uxlnkHtmlLit"
        lit.Visible = False
        Return lit
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllnkLogout() As LinkButton
        Dim lnk As New LinkButton()
        lnkLogout = lnk
        lnk.ApplyStyleSheetSkin(Me.Page)
        lnk.ID = "lnkLogout"
        lnk.Font.Bold = True
        lnk.Text = "Logout"
        lnk.CausesValidation = False
        Return lnk
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxHorizontalMenu() As Global.ASP.usercontrols_horizontalmenu_ascx
        Dim menu As New Global.ASP.usercontrols_horizontalmenu_ascx()
        uxHorizontalMenu = menu
        menu.InitializeAsUserControl(Me.Page)
        menu.ID = "uxHorizontalMenu"
        Return menu
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxAccountMenue() As Literal
        Dim lit As New Literal()
        uxAccountMenue = lit
        lit.ID = "uxAccountMenue"
        Return lit
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxMessageBoard() As Label
        Dim lbl As New Label()
        uxMessageBoard = lbl
        lbl.ApplyStyleSheetSkin(Me.Page)
        lbl.ID = "uxMessageBoard"
        lbl.Text = ""
        Return lbl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxMessageBoardDiv() As HtmlGenericControl
        Dim div As New HtmlGenericControl("div")
        uxMessageBoardDiv = div
        div.ID = "uxMessageBoardDiv"
        Dim parser As IParserAccessor = div
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <h4>"))
        Dim messageLabel As Label = __BuildControluxMessageBoard()
        parser.AddParsedSubObject(messageLabel)
        parser.AddParsedSubObject(New LiteralControl("</h4>" & vbCrLf & "                    "))
        Return div
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlCPH_HelpDesk() As ContentPlaceHolder
        Dim placeHolder As New ContentPlaceHolder()
        CPH_HelpDesk = placeHolder
        placeHolder.ID = "CPH_HelpDesk"
        If ContentTemplates IsNot Nothing Then __Template_CPH_HelpDesk = CType(ContentTemplates("CPH_HelpDesk"), ITemplate)
        If __Template_CPH_HelpDesk IsNot Nothing Then
            __Template_CPH_HelpDesk.InstantiateIn(placeHolder)
        Else
            Dim parser As IParserAccessor = placeHolder
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        End If
        Return placeHolder
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxNavBar() As Literal
        Dim lit As New Literal()
        uxNavBar = lit
        lit.ID = "uxNavBar"
        Return lit
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxHActParentMenuId() As HiddenField
        Dim hidden As New HiddenField()
        uxHActParentMenuId = hidden
        hidden.ID = "uxHActParentMenuId"
        Return hidden
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxHActChildMenuId() As HiddenField
        Dim hidden As New HiddenField()
        uxHActChildMenuId = hidden
        hidden.ID = "uxHActChildMenuId"
        Return hidden
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxHActAccountId() As HiddenField
        Dim hidden As New HiddenField()
        uxHActAccountId = hidden
        hidden.ID = "uxHActAccountId"
        Return hidden
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxHLoginPolicyFailed() As HiddenField
        Dim hidden As New HiddenField()
        uxHLoginPolicyFailed = hidden
        hidden.ID = "uxHLoginPolicyFailed"
        Return hidden
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxHDefaultChildUrl() As HiddenField
        Dim hidden As New HiddenField()
        uxHDefaultChildUrl = hidden
        hidden.ID = "uxHDefaultChildUrl"
        Return hidden
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxSecureInfo() As Literal
        Dim lit As New Literal()
        uxSecureInfo = lit
        lit.ID = "uxSecureInfo"
        lit.Text = ""
        lit.EnableViewState = False
        Return lit
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxException() As Literal
        Dim lit As New Literal()
        uxException = lit
        lit.ID = "uxException"
        lit.Text = ""
        Return lit
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLeftMenuCell() As HtmlTableCell
        Dim cell As New HtmlTableCell("td")
        Return cell
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlLeftMenuCells(ByVal cells As HtmlTableCellCollection)
        Dim cell As HtmlTableCell = __BuildControlLeftMenuCell()
        cells.Add(cell)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControlLeftMenuRow() As HtmlTableRow
        Dim row As New HtmlTableRow()
        __BuildControlLeftMenuCells(row.Cells)
        Return row
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlLeftMenuRows(ByVal rows As HtmlTableRowCollection)
        Dim row As HtmlTableRow = __BuildControlLeftMenuRow()
        rows.Add(row)
    End Sub

    <DebuggerNonUserCode()> _
    Private Function __BuildControluxTableLeftMenu() As HtmlTable
        Dim table As New HtmlTable()
        uxTableLeftMenu = table
        table.ID = "uxTableLeftMenu"
        __BuildControlLeftMenuRows(table.Rows)
        Return table
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim formControl As New HtmlForm()
        form1 = formControl
        formControl.ID = "form1"
        Dim parser As IParserAccessor = formControl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        " & vbCrLf & "        <nav class=""navbar navbar-inverse"">" & vbCrLf & "        <div class=""container"">            " & vbCrLf & "            <div class=""navbar-header"">" & vbCrLf & "                <a class=""navbar-brand"">" & vbCrLf & "                  "))
        Dim logo As System.Web.UI.WebControls.Image = __BuildControlImage2()
        parser.AddParsedSubObject(logo)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                 "))
        Dim companyNameLabel As Label = __BuildControluxCompanyName()
        parser.AddParsedSubObject(companyNameLabel)
        parser.AddParsedSubObject(New LiteralControl("</a>" & vbCrLf & "            </div>" & vbCrLf & "            " & vbCrLf & "            <div class=""user-name text-right"">" & vbCrLf & "                "))
        Dim label4Control As Label = __BuildControlLabel4()
        parser.AddParsedSubObject(label4Control)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <h5>"))
        Dim userNameTextLabel As Label = __BuildControllblUserName_Text()
        parser.AddParsedSubObject(userNameTextLabel)
        parser.AddParsedSubObject(New LiteralControl("&nbsp;&nbsp;" & vbCrLf & "                    "))
        Dim userNameValueLabel As Label = __BuildControllblUserName_Val()
        parser.AddParsedSubObject(userNameValueLabel)
        parser.AddParsedSubObject(New LiteralControl("</h5>" & vbCrLf & "                    "))
        Dim moduleNameLabel As Label = __BuildControluxModuleName()
        parser.AddParsedSubObject(moduleNameLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     <h4>"))
        Dim dateTimeTextLabel As Label = __BuildControllblDateTime_Text()
        parser.AddParsedSubObject(dateTimeTextLabel)
        parser.AddParsedSubObject(New LiteralControl("&nbsp;&nbsp;" & vbCrLf & "                    "))
        Dim dateTimeValueLabel As Label = __BuildControllblDateTime_Val()
        parser.AddParsedSubObject(dateTimeValueLabel)
        parser.AddParsedSubObject(New LiteralControl("</h4>               " & vbCrLf & "                        "))
        Dim changeLoginNameLink As LinkButton = __BuildControluxChangeLoginNamelnk()
        parser.AddParsedSubObject(changeLoginNameLink)
        Dim htmlLinkLiteral As Literal = __BuildControluxlnkHtmlLit()
        parser.AddParsedSubObject(htmlLinkLiteral)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <h4>"))
        Dim logoutLink As LinkButton = __BuildControllnkLogout()
        parser.AddParsedSubObject(logoutLink)
        parser.AddParsedSubObject(New LiteralControl("</h4>            " & vbCrLf & "                            </div>          " & vbCrLf & "       </div>" & vbCrLf & "    </nav>" & vbCrLf & vbCrLf & "        " & vbCrLf & "        <div class=""container"">" & vbCrLf & "            <div class=""row"">" & vbCrLf & "                <div class=""col-lg-12"">" & vbCrLf & "                    "))
        Dim horizontalMenu As Global.ASP.usercontrols_horizontalmenu_ascx = __BuildControluxHorizontalMenu()
        parser.AddParsedSubObject(horizontalMenu)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "            <div class=""row"">" & vbCrLf & "                <div class=""col-lg-2"">" & vbCrLf & "                    <div id='divVerticalMenu'>" & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        Dim accountMenuLiteral As Literal = __BuildControluxAccountMenue()
        parser.AddParsedSubObject(accountMenuLiteral)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                </div>" & vbCrLf & "                <div class=""col-lg-10"">" & vbCrLf & "                    "))
        Dim messageBoardDiv As HtmlGenericControl = __BuildControluxMessageBoardDiv()
        parser.AddParsedSubObject(messageBoardDiv)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""account-main"">" & vbCrLf & "                        "))
        Dim contentPlaceHolder As ContentPlaceHolder = __BuildControlCPH_HelpDesk()
        parser.AddParsedSubObject(contentPlaceHolder)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "        </div>" & vbCrLf & vbCrLf & "        "))
        Dim navBarLiteral As Literal = __BuildControluxNavBar()
        parser.AddParsedSubObject(navBarLiteral)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Dim parentMenuIdField As HiddenField = __BuildControluxHActParentMenuId()
        parser.AddParsedSubObject(parentMenuIdField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Dim childMenuIdField As HiddenField = __BuildControluxHActChildMenuId()
        parser.AddParsedSubObject(childMenuIdField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Dim accountIdField As HiddenField = __BuildControluxHActAccountId()
        parser.AddParsedSubObject(accountIdField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Dim loginPolicyFailedField As HiddenField = __BuildControluxHLoginPolicyFailed()
        parser.AddParsedSubObject(loginPolicyFailedField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        Dim defaultChildUrlField As HiddenField = __BuildControluxHDefaultChildUrl()
        parser.AddParsedSubObject(defaultChildUrlField)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div style=""display: block; color: White"">" & vbCrLf & "            "))
        Dim secureInfoLiteral As Literal = __BuildControluxSecureInfo()
        parser.AddParsedSubObject(secureInfoLiteral)
        Dim exceptionLiteral As Literal = __BuildControluxException()
        parser.AddParsedSubObject(exceptionLiteral)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2846, 1078, True))
        Dim leftMenuTable As HtmlTable = __BuildControluxTableLeftMenu()
        parser.AddParsedSubObject(leftMenuTable)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3924, 748, True))
        Return formControl
    End Function

    <DebuggerNonUserCode()> _
    Private Function __BuildControllblPoweredBy() As Label
        Dim lbl As New Label()
        lblPoweredBy = lbl
        lbl.ApplyStyleSheetSkin(Me.Page)
        lbl.ID = "lblPoweredBy"
        lbl.Text = ""
        Return lbl
    End Function

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal container As helpdesk_master)
        Dim parser As IParserAccessor = container
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        Dim headControl As HtmlHead = __BuildControlHead1()
        parser.AddParsedSubObject(headControl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<body>" & vbCrLf & "    "))
        Dim formControl As HtmlForm = __BuildControlform1()
        parser.AddParsedSubObject(formControl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4672, 260, True))
        Dim poweredByLabel As Label = __BuildControllblPoweredBy()
        parser.AddParsedSubObject(poweredByLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4932, 272, False))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        __BuildControlTree(Me)
    End Sub
End Class
End Namespace
