Namespace MelleLio.WsHelpDesk.Proxy

    ''' <summary>
    ''' Customer details of the WsHelpDesk service.
    ''' </summary>
    <ServiceContract()> _
    Public Interface IClient
        <OperationContract()> _
        Function GetCustomerDetails(ByVal accountId As Integer, ByVal hostConnectionString As String) As DataSet
    End Interface

    ''' <summary>
    ''' Site-wide texts of the WsHelpDesk service.
    ''' </summary>
    <ServiceContract()> _
    Public Interface IAppGlobal
        <OperationContract()> _
        Function GetPoweredBy() As String
        <OperationContract()> _
        Function GetModuleName(ByVal userId As Integer) As String
    End Interface

    ''' <summary>
    ''' Sign-in records of the WsHelpDesk service.
    ''' </summary>
    <ServiceContract()> _
    Public Interface IAuthentication
        <OperationContract()> _
        Function GetAccessLogs(ByVal userId As Integer, ByRef msg As String) As DataSet
    End Interface

    ''' <summary>
    ''' Client of IClient at the endpoint that Web.config names for it.
    ''' </summary>
    Public Class ClientClient
        Inherits ClientBase(Of IClient)
        Implements IClient

        Public Function GetCustomerDetails(ByVal accountId As Integer, ByVal hostConnectionString As String) As DataSet Implements IClient.GetCustomerDetails
            Return Channel.GetCustomerDetails(accountId, hostConnectionString)
        End Function
    End Class

    ''' <summary>
    ''' Client of IAppGlobal at the endpoint that Web.config names for it.
    ''' </summary>
    Public Class AppGlobalClient
        Inherits ClientBase(Of IAppGlobal)
        Implements IAppGlobal

        Public Function GetPoweredBy() As String Implements IAppGlobal.GetPoweredBy
            Return Channel.GetPoweredBy()
        End Function

        Public Function GetModuleName(ByVal userId As Integer) As String Implements IAppGlobal.GetModuleName
            Return Channel.GetModuleName(userId)
        End Function
    End Class

    ''' <summary>
    ''' Client of IAuthentication at the endpoint that Web.config names for it.
    ''' </summary>
    Public Class AuthenticationClient
        Inherits ClientBase(Of IAuthentication)
        Implements IAuthentication

        Public Function GetAccessLogs(ByVal userId As Integer, ByRef msg As String) As DataSet Implements IAuthentication.GetAccessLogs
            Return Channel.GetAccessLogs(userId, msg)
        End Function
    End Class

End Namespace
