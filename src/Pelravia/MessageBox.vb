Namespace Pelravia.UserControls

    ''' <summary>
    ''' The web message box: a browser alert on the page being served.
    ''' </summary>
    Public Class MessageBox

        Public Shared Sub Show(ByVal msg As String)
            Dim page As Page = CType(HttpContext.Current.Handler, Page)
            page.ClientScript.RegisterStartupScript(GetType(MessageBox), msg, "alert(" & HttpUtility.JavaScriptStringEncode(msg, True) & ");", True)
        End Sub
    End Class

End Namespace
