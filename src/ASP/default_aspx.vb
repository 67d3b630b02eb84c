Namespace ASP

''' <summary>
''' The control-tree class of Default.aspx, a content page on HelpDesk.master.
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class default_aspx
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    <DebuggerNonUserCode()> _
    Public Sub New()
        ' The runtime uses this app-relative path to resolve the page's relative URLs, such as the
        ' master page path set during initialization.
        Me.AppRelativeVirtualPath = "~/Default.aspx"
    End Sub

    <DebuggerNonUserCode()> _
    Private Sub __BuildControlContent1(ByVal container As Control)
        Dim parser As IParserAccessor = container
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <h3>HelpDesk</h3>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.MasterPageFile = "~/HelpDesk.master"
        ' The heading builder is stored under the key CPH_HelpDesk and runs only when
        ' HelpDesk.master instantiates its placeholder of that id, so the key must match a
        ' ContentPlaceHolder id in the master.
        Me.AddContentTemplate("CPH_HelpDesk", New CompiledTemplateBuilder(AddressOf __BuildControlContent1))
    End Sub
End Class
End Namespace
