Namespace ASP

''' <summary>
''' The control-tree class of usercontrols/horizontalmenu.ascx, which holds no markup.
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class usercontrols_horizontalmenu_ascx
    Inherits System.Web.UI.UserControl

    <DebuggerNonUserCode()> _
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/usercontrols/horizontalmenu.ascx"
    End Sub
End Class
End Namespace
