Namespace Pelravia.Practices.EnterpriseLibrary.Data

    ''' <summary>
    ''' The database settings of the site.
    ''' </summary>
    Public Class ConfigManager

        ''' <summary>
        ''' The name of the connection string in use, from the site setting ConnectionStringName.
        ''' </summary>
        Public Shared ReadOnly Property ConnectionStringName() As String
            Get
                Return ConfigurationManager.AppSettings("ConnectionStringName")
            End Get
        End Property
    End Class

End Namespace
