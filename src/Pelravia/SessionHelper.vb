Namespace Pelravia.Bank.SessionHelper

    ''' <summary>
    ''' The signed-in user of the current session.
    ''' </summary>
    Public Class User

        ''' <summary>
        ''' The user id that the sign-in stored in the session.
        ''' </summary>
        Public Shared ReadOnly Property UserId() As Integer
            Get
                Return CInt(HttpContext.Current.Session("HelpDesk_UserId"))
            End Get
        End Property
    End Class

End Namespace
