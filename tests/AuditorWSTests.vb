''' <summary>Each job of the CashRegister2 client, against the stand-in.</summary>
Public Class AuditorWSTests

    Private ReadOnly client As AuditorWS.Auditor = StandIns.Client()

    <Fact>
    Public Sub DoWorkIsAnswered()
        client.DoWork()
    End Sub

    <Fact>
    Public Sub SendCustGivesANewAccountANumberAndUpdatesItByThatNumber()
        Dim added = client.SubmitSendCust(StoreID, True, Auth, New AuditorWS.SendCust With {.sFirstName = "Ada", .sLastName = "Byron"})
        Assert.Equal("Success", added.sStatus)
        Assert.False(String.IsNullOrEmpty(added.sCustAcctNum))
        Dim updated = client.SubmitSendCust(StoreID, True, Auth, New AuditorWS.SendCust With {.sAccount = added.sCustAcctNum, .sFirstName = "Ada", .sLastName = "Lovelace"})
        Assert.Equal(added.sCustAcctNum, updated.sCustAcctNum)
        Assert.Equal("Lovelace", updated.sLastName)
        Assert.Contains("updated", updated.sMessage)
    End Sub

    <Fact>
    Public Sub SentPrescriptionIsPendingWithItsFlags()
        Dim sent = client.SubmitSendRx(StoreID, True, Auth, New AuditorWS.SendRx With {.sRx = "100", .sRefill = "1", .sAccount = "1001",
                                       .blnEZCap = True, .blnEZCapSpecified = True, .blnHIPAA = True, .blnHIPAASpecified = True})
        Assert.Equal("Success", sent.sStatus)
        Assert.Equal("1001", sent.sAccount)
        Dim poll = client.SubmitPollRequest(StoreID, True, Auth, sent.sLookupCode)
        Assert.Equal(sent.sLookupCode, poll.ItemLookupCode)
        Assert.Equal("Pending", poll.ItemStatus)
        Assert.True(poll.EZCap)
        Assert.True(poll.Counseling)
    End Sub

    <Fact>
    Public Sub DeletedPrescriptionIsGone()
        Dim prescription As New AuditorWS.SendRx With {.sRx = "200", .sRefill = "0"}
        Dim sent = client.SubmitSendRx(StoreID, True, Auth, prescription)
        Dim deleted = client.SubmitDeleteRx(StoreID, True, Auth, prescription)
        Assert.Equal("Success", deleted.sStatus)
        Assert.Equal("200", deleted.sRx)
        ' The delete also removed the pending entry, so the poll fails. A second delete then finds
        ' nothing.
        Assert.Equal("Failed", client.SubmitPollRequest(StoreID, True, Auth, sent.sLookupCode).Status)
        Assert.Equal("Failed", client.SubmitDeleteRx(StoreID, True, Auth, prescription).sStatus)
    End Sub

    <Fact>
    Public Sub ChargeAndPaymentMoveTheBalanceOfAnExistingAccountOnly()
        Dim account = client.SubmitSendCust(StoreID, True, Auth, New AuditorWS.SendCust With {.numARBalance = 10, .numARBalanceSpecified = True}).sCustAcctNum
        Dim charge = client.SubmitSendCharge(StoreID, True, Auth, New AuditorWS.SendCharge With {.sMasterAccount = account, .sAmount = "25.50", .oType = AuditorWS.ChargeType.CHARGE, .oTypeSpecified = True})
        Assert.Equal("Success", charge.sStatus)
        Assert.Equal(AuditorWS.ChargeType.CHARGE, charge.oType)
        Assert.Contains("35.50", charge.sMessage)
        Dim payment = client.SubmitSendCharge(StoreID, True, Auth, New AuditorWS.SendCharge With {.sMasterAccount = account, .sAmount = "5", .oType = AuditorWS.ChargeType.PAYMENT, .oTypeSpecified = True})
        Assert.Contains("30.50", payment.sMessage)
        Dim unknown = client.SubmitSendCharge(StoreID, True, Auth, New AuditorWS.SendCharge With {.sMasterAccount = "no-such-account", .sAmount = "5", .oType = AuditorWS.ChargeType.CHARGE, .oTypeSpecified = True})
        Assert.Equal("Failed", unknown.sStatus)
    End Sub

    <Fact>
    Public Sub PointOfSaleItemIsPendingUnderItsNumber()
        Dim reply = client.SubmitPOSRequest(StoreID, True, Auth, New AuditorWS.POSRequest With {.ItemNumber = "900100", .SafetyCaps = True, .SafetyCapsSpecified = True, .PromptHipaa = True, .PromptHipaaSpecified = True})
        Assert.Contains("900100", reply)
        Dim poll = client.SubmitPollRequest(StoreID, True, Auth, "900100")
        Assert.Equal("Pending", poll.ItemStatus)
        Assert.False(poll.EZCap)
        Assert.True(poll.Counseling)
    End Sub

    <Fact>
    Public Sub CallWithoutStoreIDOrWithEmptyAuthThrowsSoapException()
        Assert.Throws(Of SoapException)(Sub() client.SubmitSendCust(StoreID, False, Auth, New AuditorWS.SendCust()))
        Assert.Throws(Of SoapException)(Sub() client.SubmitPollRequest(StoreID, True, "", "900100"))
    End Sub

End Class
