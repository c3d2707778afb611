' Stand-in for the register's auditing service (IAuditor). It is not the real service: it answers the
' client's SOAP 1.1 calls (document/literal, wrapped) over HttpListener, from state kept in memory per
' store, and reads and writes the XML itself so that a name or namespace slip in the client shows.
Public Class AuditorService

    Private Shared ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Shared ReadOnly Tempuri As XNamespace = "http://tempuri.org/"
    Private Shared ReadOnly Xsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"

    Private Class Customer
        Public FirstName, LastName, MasterAccount, RowID As String
        Public Balance As Decimal
    End Class

    Private Class Prescription
        Public Message As XElement
        Public LookupCode As String
    End Class

    Private Class PendingItem
        Public EZCap, Counseling As Boolean
    End Class

    Private Class Store
        Public LastAccount As Integer = 1000
        Public ReadOnly Customers As New Dictionary(Of String, Customer)
        Public ReadOnly Prescriptions As New Dictionary(Of String, Prescription)
        Public ReadOnly Pending As New Dictionary(Of String, PendingItem)
    End Class

    Private ReadOnly listener As New HttpListener()
    Private ReadOnly contractNs As XNamespace
    Private ReadOnly stores As New Dictionary(Of String, Store)

    ''' <param name="url">The address the client calls; the stand-in serves every path on its host and port.</param>
    ''' <param name="contract">CashRegister2, or CashRegister for the old client.</param>
    Public Sub New(url As String, contract As String)
        listener.Prefixes.Add(New Uri(url).GetLeftPart(UriPartial.Authority) & "/")
        contractNs = "http://schemas.datacontract.org/2004/07/" & contract
    End Sub

    Public Sub Start()
        listener.Start()
        Dim serving As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        serving.Start()
    End Sub

    Private Sub Serve()
        Do
            Dim context = listener.GetContext()
            Try
                Handle(context)
            Catch ex As ArgumentException
                Fault(context, "s:Client", ex.Message)
            Catch ex As Exception
                Fault(context, "s:Server", ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Handle(context As HttpListenerContext)
        Dim request = XDocument.Load(context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
        Dim operation = request.Name.LocalName
        If operation = "DoWork" Then
            Reply(context, 200, New XElement(Tempuri + "DoWorkResponse"))
            Return
        End If
        Dim storeID = Field(request, "storeID", Tempuri)
        If storeID Is Nothing Then Throw New ArgumentException("storeID is missing")
        If String.IsNullOrEmpty(Field(request, "auth", Tempuri)) Then Throw New ArgumentException("auth is missing")
        Dim store As Store = Nothing
        If Not stores.TryGetValue(storeID, store) Then
            store = New Store()
            stores.Add(storeID, store)
        End If
        Dim mess = request.Element(Tempuri + "mess")
        Dim result As Object
        Select Case operation
            Case "SubmitSendCust" : result = SendCust(store, mess)
            Case "SubmitSendRx" : result = SendRx(store, mess)
            Case "SubmitDeleteRx" : result = DeleteRx(store, mess)
            Case "SubmitSendCharge" : result = SendCharge(store, mess)
            Case "SubmitPOSRequest" : result = POSRequest(store, mess)
            Case "SubmitPollRequest" : result = Poll(store, Field(request, "itemLookupCode", Tempuri))
            Case Else : Throw New ArgumentException("Unknown operation " & operation)
        End Select
        Reply(context, 200, New XElement(Tempuri + (operation & "Response"), New XElement(Tempuri + (operation & "Result"), result)))
    End Sub

    Private Function SendCust(store As Store, mess As XElement) As Object
        Dim account = Field(mess, "sAccount")
        If String.IsNullOrEmpty(account) Then
            Do
                store.LastAccount += 1
            Loop While store.Customers.ContainsKey(CStr(store.LastAccount))
            account = CStr(store.LastAccount)
        End If
        Dim customer As Customer = Nothing
        Dim action = "updated"
        If Not store.Customers.TryGetValue(account, customer) Then
            customer = New Customer()
            store.Customers.Add(account, customer)
            action = "added"
        End If
        customer.FirstName = Field(mess, "sFirstName")
        customer.LastName = Field(mess, "sLastName")
        customer.MasterAccount = Field(mess, "sMasterAccount")
        customer.RowID = Field(mess, "sRowID")
        Dim balance = Field(mess, "numARBalance")
        If balance IsNot Nothing Then customer.Balance = Decimal.Parse(balance, NumberStyles.Float, CultureInfo.InvariantCulture)
        Return Members("sCustAcctNum", account, "sFirstName", customer.FirstName, "sLastName", customer.LastName,
                       "sMasterAccount", customer.MasterAccount, "sMessage", "Account " & account & " " & action,
                       "sRowID", customer.RowID, "sStatus", "Success")
    End Function

    Private Function SendRx(store As Store, mess As XElement) As Object
        Dim rx = Field(mess, "sRx")
        If String.IsNullOrEmpty(rx) Then Return RxReply(mess, Nothing, "Failed", "sRx is missing")
        Dim prescription As New Prescription With {.Message = mess, .LookupCode = Field(mess, "sLookupCode")}
        If String.IsNullOrEmpty(prescription.LookupCode) Then prescription.LookupCode = rx & "-" & Field(mess, "sRefill")
        Dim previous As Prescription = Nothing
        If store.Prescriptions.TryGetValue(RxKey(mess), previous) Then store.Pending.Remove(previous.LookupCode)
        store.Prescriptions(RxKey(mess)) = prescription
        store.Pending(prescription.LookupCode) = New PendingItem With {.EZCap = Flag(mess, "blnEZCap"), .Counseling = Flag(mess, "blnHIPAA")}
        Return RxReply(mess, prescription.LookupCode, "Success", "Prescription " & prescription.LookupCode & " sent")
    End Function

    Private Function DeleteRx(store As Store, mess As XElement) As Object
        Dim prescription As Prescription = Nothing
        If Not store.Prescriptions.TryGetValue(RxKey(mess), prescription) Then
            Return RxReply(mess, Field(mess, "sLookupCode"), "Failed", "Prescription not found")
        End If
        store.Prescriptions.Remove(RxKey(mess))
        store.Pending.Remove(prescription.LookupCode)
        Return RxReply(prescription.Message, prescription.LookupCode, "Success", "Prescription " & prescription.LookupCode & " deleted")
    End Function

    Private Function RxKey(mess As XElement) As String
        Return Field(mess, "sRx") & "/" & Field(mess, "sRefill")
    End Function

    Private Function RxReply(rx As XElement, lookupCode As String, status As String, message As String) As Object
        Return Members("dDate", Field(rx, "dDate"), "numPatientResp", Field(rx, "numPatientResp"),
                       "sAccount", Field(rx, "sAccount"), "sLookupCode", lookupCode,
                       "sMasterAccount", Field(rx, "sMasterAccount"), "sMessage", message,
                       "sRefill", Field(rx, "sRefill"), "sRowID", Field(rx, "sRowID"), "sRx", Field(rx, "sRx"),
                       "sStatus", status)
    End Function

    Private Function SendCharge(store As Store, mess As XElement) As Object
        Dim account = Field(mess, "sMasterAccount")
        Dim amountText = Field(mess, "sAmount")
        Dim chargeType = Field(mess, "oType")
        Dim customer As Customer = Nothing
        Dim amount As Decimal
        Dim status = "Failed"
        Dim message As String
        If account Is Nothing OrElse Not store.Customers.TryGetValue(account, customer) Then
            message = "Account " & account & " not found"
        ElseIf Not Decimal.TryParse(amountText, NumberStyles.Float, CultureInfo.InvariantCulture, amount) Then
            message = "sAmount '" & amountText & "' is not a number"
        ElseIf chargeType <> "CHARGE" AndAlso chargeType <> "PAYMENT" AndAlso chargeType <> "CREDIT" Then
            message = "oType is missing"
        Else
            customer.Balance += If(chargeType = "CHARGE", amount, -amount)
            status = "Success"
            message = "New balance " & customer.Balance.ToString(CultureInfo.InvariantCulture)
        End If
        Return Members("oType", chargeType, "sAmount", amountText, "sMasterAccount", account, "sMessage", message,
                       "sRowID", Field(mess, "sRowID"), "sStatus", status)
    End Function

    Private Function POSRequest(store As Store, mess As XElement) As Object
        Dim itemNumber = Field(mess, "ItemNumber")
        If String.IsNullOrEmpty(itemNumber) Then Return "ItemNumber is missing"
        store.Pending(itemNumber) = New PendingItem With {.EZCap = Not Flag(mess, "SafetyCaps"), .Counseling = Flag(mess, "PromptHipaa")}
        Return "Item " & itemNumber & " accepted"
    End Function

    Private Function Poll(store As Store, itemLookupCode As String) As Object
        Dim item As PendingItem = Nothing
        If itemLookupCode Is Nothing OrElse Not store.Pending.TryGetValue(itemLookupCode, item) Then
            Return Members("ItemLookupCode", itemLookupCode, "Message", "Item " & itemLookupCode & " not found", "Status", "Failed")
        End If
        Return Members("Counseling", item.Counseling, "EZCap", item.EZCap, "ItemLookupCode", itemLookupCode,
                       "ItemStatus", "Pending", "Signatures", "", "Status", "Success")
    End Function

    ''' <summary>The text of a child element, or Nothing when it is absent or nil; by default in the contract namespace.</summary>
    Private Function Field(parent As XElement, name As String, Optional ns As XNamespace = Nothing) As String
        Dim element = parent?.Element(If(ns, contractNs) + name)
        If element Is Nothing OrElse CStr(element.Attribute(Xsi + "nil")) = "true" Then Return Nothing
        Return element.Value
    End Function

    Private Function Flag(parent As XElement, name As String) As Boolean
        Dim text = Field(parent, name)
        Return text IsNot Nothing AndAlso Xml.XmlConvert.ToBoolean(text)
    End Function

    ''' <summary>Reply members in the contract namespace from name, value pairs; a value of Nothing is left out.</summary>
    Private Function Members(ParamArray nameValue() As Object) As List(Of XElement)
        Dim elements As New List(Of XElement)
        For i = 0 To nameValue.Length - 1 Step 2
            If nameValue(i + 1) IsNot Nothing Then elements.Add(New XElement(contractNs + CStr(nameValue(i)), nameValue(i + 1)))
        Next
        Return elements
    End Function

    Private Sub Fault(context As HttpListenerContext, code As String, message As String)
        Reply(context, 500, New XElement(Soap + "Fault", New XElement("faultcode", code), New XElement("faultstring", message), New XElement("detail")))
    End Sub

    Private Sub Reply(context As HttpListenerContext, status As Integer, body As XElement)
        Dim envelope As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "s", Soap), New XElement(Soap + "Body", body))
        Dim bytes = Text.Encoding.UTF8.GetBytes(envelope.ToString(SaveOptions.DisableFormatting))
        context.Response.StatusCode = status
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = bytes.Length
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

End Class
