''' <summary>
''' The stand-in for the auditing service, started in-process once per contract on a free loopback
''' port, and clients of both generations pointed at it.
''' </summary>
Friend Module StandIns

    Friend Const StoreID As Integer = 7
    Friend Const Auth As String = "test-key"

    Private ReadOnly current As New Lazy(Of String)(Function() Start("CashRegister2"))
    Private ReadOnly old As New Lazy(Of String)(Function() Start("CashRegister"))

    Friend Function Client() As AuditorWS.Auditor
        Return New AuditorWS.Auditor() With {.Url = current.Value}
    End Function

    Friend Function OldClient() As AuditorWSold.Auditor
        Return New AuditorWSold.Auditor() With {.Url = old.Value}
    End Function

    Private Function Start(contract As String) As String
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim url = "http://localhost:" & CType(probe.LocalEndpoint, Net.IPEndPoint).Port & "/Auditor.svc"
        probe.Stop()
        Call New AuditorService.AuditorService(url, contract).Start()
        Return url
    End Function

End Module
