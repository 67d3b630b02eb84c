Namespace ASP

''' <summary>
''' The control-tree class of Login.aspx, the stand-in for the bank's sign-in.
''' </summary>
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class login_aspx
    Inherits Global.Login
    Implements System.Web.SessionState.IRequiresSessionState

    <DebuggerNonUserCode()> _
    Public Sub New()
        Me.AppRelativeVirtualPath = "~/Login.aspx"
    End Sub

    ''' <summary>
    ''' Because this returns False, handlers are not bound by name; Login's Load and Click handlers
    ''' are attached through its Handles clauses instead.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim formControl As New HtmlForm()
        ' Assigning the inherited WithEvents fields is what attaches Login's Handles handlers,
        ' such as uxSignIn_Click.
        form1 = formControl
        formControl.ID = "form1"
        uxErStr = New Label() With {.ID = "uxErStr"}
        uxAccount = New TextBox() With {.ID = "uxAccount"}
        uxSignIn = New Button() With {.ID = "uxSignIn", .Text = "Sign in"}
        uxMessage = New Label() With {.ID = "uxMessage"}
        ' Children are added in markup order, so literals and controls render interleaved in
        ' exactly this sequence. The IDs set above, such as uxAccount and uxSignIn, are the field
        ' names a posted form must use.
        Dim parser As IParserAccessor = formControl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <p>"))
        parser.AddParsedSubObject(uxErStr)
        parser.AddParsedSubObject(New LiteralControl("</p>" & vbCrLf & "        <p>Account number: "))
        parser.AddParsedSubObject(uxAccount)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        parser.AddParsedSubObject(uxSignIn)
        parser.AddParsedSubObject(New LiteralControl("</p>" & vbCrLf & "        <p>"))
        parser.AddParsedSubObject(uxMessage)
        parser.AddParsedSubObject(New LiteralControl("</p>" & vbCrLf & "    "))
        Return formControl
    End Function

    <DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Dim parser As IParserAccessor = Me
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<!DOCTYPE html>" & vbCrLf & "<html>" & vbCrLf & "<head><title>Sign in</title></head>" & vbCrLf & "<body>" & vbCrLf & "    "))
        ' The form and its controls are built here, before any page event, so uxErStr is already
        ' set when Page_Load writes to it.
        parser.AddParsedSubObject(__BuildControlform1())
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub
End Class
End Namespace
