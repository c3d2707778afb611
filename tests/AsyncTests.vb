''' <summary>The event-based async form: result, cancellation and fault.</summary>
Public Class AsyncTests

    Private ReadOnly client As AuditorWS.Auditor = StandIns.Client()

    ''' <summary>
    ''' Timeout fails the test instead of hanging if the completed event never fires.
    ''' </summary>
    <Fact(Timeout:=10000)>
    Public Async Function CompletedEventCarriesTheResult() As Task
        Dim completed As New TaskCompletionSource(Of AuditorWS.SubmitSendCustCompletedEventArgs)
        AddHandler client.SubmitSendCustCompleted, Sub(sender, e) completed.SetResult(e)
        client.SubmitSendCustAsync(StoreID, True, Auth, New AuditorWS.SendCust With {.sFirstName = "Grace"})
        Dim args = Await completed.Task
        Assert.Null(args.Error)
        Assert.Equal("Grace", args.Result.sFirstName)
    End Function

    <Fact(Timeout:=10000)>
    Public Async Function CancelAsyncWithTheCallsUserStateCancelsIt() As Task
        ' A loopback port that takes the request and never answers, so the call is still pending.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        ' Port 0 lets the system pick a free port. The listener accepts the connection but never
        ' reads or replies, so the call stays pending.
        client.Url = "http://localhost:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port & "/Auditor.svc"
        Dim completed As New TaskCompletionSource(Of AuditorWS.SubmitPollRequestCompletedEventArgs)
        AddHandler client.SubmitPollRequestCompleted, Sub(sender, e) completed.SetResult(e)
        Dim token As New Object()
        client.SubmitPollRequestAsync(StoreID, True, Auth, "900100", token)
        ' The token is the userState given to SubmitPollRequestAsync, which is how this cancel
        ' finds that call.
        client.CancelAsync(token)
        Dim args = Await completed.Task
        silent.Stop()
        Assert.True(args.Cancelled)
        Assert.Same(token, args.UserState)
        ' With Cancelled set, Result throws InvalidOperationException instead of returning a
        ' value.
        Assert.Throws(Of InvalidOperationException)(Function() args.Result)
    End Function

    <Fact(Timeout:=10000)>
    Public Async Function FaultComesBackInErrorAndResultThrows() As Task
        Dim completed As New TaskCompletionSource(Of AuditorWS.SubmitSendRxCompletedEventArgs)
        AddHandler client.SubmitSendRxCompleted, Sub(sender, e) completed.SetResult(e)
        client.SubmitSendRxAsync(StoreID, True, "", New AuditorWS.SendRx With {.sRx = "400"})
        Dim args = Await completed.Task
        Assert.IsType(Of SoapException)(args.Error)
        ' On a failed call, Result rethrows Error wrapped in TargetInvocationException.
        Assert.Throws(Of Reflection.TargetInvocationException)(Function() args.Result)
    End Function

End Class
