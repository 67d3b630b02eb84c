''' <summary>
''' A stand-in for the bank's WsHelpDesk service, which can't be had here. It hosts the three service
''' contracts of MelleLio.WsHelpDesk.Proxy at the addresses of its App.config and answers them from
''' the customers of CustomerData.xml.
''' </summary>
<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Multiple)> _
Public Class WsHelpDesk
    Implements IClient, IAppGlobal, IAuthentication

    Private Shared ReadOnly Data As New DataSet()

    Shared Sub Main()
        Data.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "CustomerData.xml"))
        Dim host As New ServiceHost(New WsHelpDesk())
        host.Open()
        Console.WriteLine("WsHelpDesk stand-in listening; Ctrl-C stops it.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' A copy of the rows of the named table whose column holds the value.
    ''' </summary>
    Private Shared Function Rows(ByVal table As String, ByVal column As String, ByVal value As Object) As DataTable
        Dim filter As String = String.Format("{0} = '{1}'", column, value)
        Return New DataView(Data.Tables(table), filter, "", DataViewRowState.CurrentRows).ToTable(table)
    End Function

    ''' <summary>
    ''' The client that owns the account, then that client's accounts; both empty for an unknown account.
    ''' </summary>
    Public Function GetCustomerDetails(ByVal accountId As Integer, ByVal hostConnectionString As String) As DataSet Implements IClient.GetCustomerDetails
        Dim account As DataTable = Rows("Account", "AccountId", accountId)
        Dim customerId As Object = If(account.Rows.Count = 0, "", account.Rows(0)("CustomerId"))
        Dim result As New DataSet("CustomerDetails")
        result.Tables.Add(Rows("Client", "CustomerId", customerId))
        result.Tables.Add(Rows("Account", "CustomerId", customerId))
        Return result
    End Function

    Public Function GetPoweredBy() As String Implements IAppGlobal.GetPoweredBy
        Return ConfigurationManager.AppSettings("PoweredBy")
    End Function

    Public Function GetModuleName(ByVal userId As Integer) As String Implements IAppGlobal.GetModuleName
        Dim client As DataTable = Rows("Client", "UserId", userId)
        Return If(client.Rows.Count = 0, "", client.Rows(0)("ModuleName").ToString())
    End Function

    ''' <summary>
    ''' The user's access-log rows; where there are none, msg says so.
    ''' </summary>
    Public Function GetAccessLogs(ByVal userId As Integer, ByRef msg As String) As DataSet Implements IAuthentication.GetAccessLogs
        Dim result As New DataSet("AccessLogs")
        result.Tables.Add(Rows("AccessLog", "UserId", userId))
        If result.Tables(0).Rows.Count = 0 Then msg = "No access logs were found for this user."
        Return result
    End Function
End Class
