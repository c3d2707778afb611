''' <summary>Each operation of the CashRegister client once, against the stand-in in the old contract.</summary>
Public Class AuditorWSoldTests

    <Fact>
    Public Sub EveryOperationBindsItsReplyInTheOldContract()
        Dim client = StandIns.OldClient()
        client.DoWork()
        Dim customer = client.SubmitSendCust(StoreID, True, Auth, New AuditorWSold.SendCust With {.sFirstName = "Old"})
        Assert.Equal("Old", customer.sFirstName)
        Dim charge = client.SubmitSendCharge(StoreID, True, Auth, New AuditorWSold.SendCharge With {.sMasterAccount = customer.sCustAcctNum, .sAmount = "3", .oType = AuditorWSold.ChargeType.CREDIT, .oTypeSpecified = True})
        Assert.Equal("Success", charge.sStatus)
        Assert.Equal(AuditorWSold.ChargeType.CREDIT, charge.oType)
        Dim prescription As New AuditorWSold.SendRx With {.sRx = "300", .sRefill = "0", .blnEZCap = True, .blnEZCapSpecified = True}
        Dim sent = client.SubmitSendRx(StoreID, True, Auth, prescription)
        Assert.Equal("300", sent.sRx)
        Assert.True(client.SubmitPollRequest(StoreID, True, Auth, sent.sLookupCode).EZCap)
        ' SubmitPOSRequest returns plain text that echoes the item number.
        Assert.Contains("OLD-1", client.SubmitPOSRequest(StoreID, True, Auth, New AuditorWSold.POSRequest With {.ItemNumber = "OLD-1"}))
        Assert.Equal("Success", client.SubmitDeleteRx(StoreID, True, Auth, prescription).sStatus)
    End Sub

End Class
