' Stand-in for the register's auditing service (IAuditor): starts AuditorService and serves until stopped.
' Usage: AuditorService.exe [url] [contract], by default http://localhost:8090/Auditor.svc and CashRegister2.
Module Program

    Sub Main(args As String())
        Dim url = If(args.Length > 0, args(0), "http://localhost:8090/Auditor.svc")
        Dim contract = If(args.Length > 1, args(1), "CashRegister2")
        Dim service As New AuditorService(url, contract)
        service.Start()
        Console.WriteLine("Auditor stand-in (" & contract & ") listening on " & url)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
