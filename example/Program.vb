' Example: each job of the AuditorWS client, against the endpoint in My.Settings (the stand-in by default).
Module Program

    Const StoreID As Integer = 1
    Const Auth As String = "example-key"

    Sub Main()
        Dim client As New Auditor()
        Console.WriteLine("Endpoint: " & client.Url)

        client.DoWork()
        Console.WriteLine("DoWork: done")

        Dim first = client.SubmitSendCust(StoreID, True, Auth, New SendCust With {.sFirstName = "Ada", .sLastName = "Byron", .numARBalance = 10, .numARBalanceSpecified = True})
        PrintCustomer(first)
        ' No balance is specified here, so this customer keeps a balance of 0.
        PrintCustomer(client.SubmitSendCust(StoreID, True, Auth, New SendCust With {.sFirstName = "Alan", .sLastName = "Turing"}))

        For Each payment In {New SendCharge With {.sMasterAccount = first.sCustAcctNum, .sAmount = "25.50", .oType = ChargeType.CHARGE, .oTypeSpecified = True},
                             New SendCharge With {.sMasterAccount = first.sCustAcctNum, .sAmount = "5", .oType = ChargeType.PAYMENT, .oTypeSpecified = True}}
            Dim charge = client.SubmitSendCharge(StoreID, True, Auth, payment)
            Console.WriteLine("SubmitSendCharge: {0} {1} on {2}: {3}, {4}", charge.oType, charge.sAmount, charge.sMasterAccount, charge.sStatus, charge.sMessage)
        Next

        Dim prescription As New SendRx With {.sRx = "4711", .sRefill = "0", .sAccount = first.sCustAcctNum, .blnEZCap = True, .blnEZCapSpecified = True,
                                             .numPatientResp = 12.5, .numPatientRespSpecified = True}
        Dim sent = client.SubmitSendRx(StoreID, True, Auth, prescription)
        PrintRx("SubmitSendRx", sent)

        Console.WriteLine("SubmitPOSRequest: " & client.SubmitPOSRequest(StoreID, True, Auth, New POSRequest With {.ItemNumber = "900100", .DrugName = "Aspirin", .PromptHipaa = True, .PromptHipaaSpecified = True}))

        For Each code In {sent.sLookupCode, "900100", "unknown"}
            Dim poll = client.SubmitPollRequest(StoreID, True, Auth, code)
            Console.WriteLine("SubmitPollRequest {0}: {1} {2}, EZCap {3}, Counseling {4} {5}", poll.ItemLookupCode, poll.Status, poll.ItemStatus, poll.EZCap, poll.Counseling, poll.Message)
        Next

        ' The same SendRx object is passed again, so the sRx/sRefill key matches. The delete also
        ' drops the pending lookup code.
        PrintRx("SubmitDeleteRx", client.SubmitDeleteRx(StoreID, True, Auth, prescription))

        ' Main blocks on this event until the completed handler has run; otherwise the program
        ' could exit before the async reply arrives.
        Dim done As New Threading.ManualResetEvent(False)
        AddHandler client.SubmitSendCustCompleted, Sub(sender, e)
                                                       ' Error is checked first because reading Result on a
                                                       ' failed call throws.
                                                       If e.Error IsNot Nothing Then Console.WriteLine("SubmitSendCustAsync: " & e.Error.Message) Else PrintCustomer(e.Result)
                                                       done.Set()
                                                   End Sub
        client.SubmitSendCustAsync(StoreID, True, Auth, New SendCust With {.sFirstName = "Grace", .sLastName = "Hopper"})
        done.WaitOne()
    End Sub

    Private Sub PrintCustomer(reply As SendCust_Response)
        Console.WriteLine("SubmitSendCust: account {0}, {1} {2}: {3}, {4}", reply.sCustAcctNum, reply.sFirstName, reply.sLastName, reply.sStatus, reply.sMessage)
    End Sub

    Private Sub PrintRx(operation As String, reply As SendRx_Response)
        Console.WriteLine("{0}: Rx {1} refill {2}, lookup code {3}, account {4}, patient pays {5}: {6}, {7}",
                          operation, reply.sRx, reply.sRefill, reply.sLookupCode, reply.sAccount, reply.numPatientResp, reply.sStatus, reply.sMessage)
    End Sub

End Module
