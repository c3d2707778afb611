' A SOAP client proxy, built on SoapHttpClientProtocol, for seven remote operations that each take
' a store ID, an auth string and a message. Every operation comes in three parts: a blocking
' method that calls Invoke and casts the first result, a pair of Async overloads that call
' InvokeAsync with a cached callback, and a private completion handler that turns the base-class
' arguments into a typed Completed event. The endpoint is read from application settings in the
' constructor. The Url and UseDefaultCredentials properties share one flag, which decides whether
' default Windows credentials are dropped when the endpoint moves off a local address.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AuditorWSold
    
    ''' <summary>
    ''' The binding name and namespace in these attributes must match the service contract, because
    ''' the SOAP action of each method is built under that namespace. DebuggerStepThrough makes the
    ''' debugger step over the proxy's code instead of into it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BasicHttpBinding_IAuditor", [Namespace]:="http://tempuri.org/")>  _
    Public Class Auditor
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these callback fields is created on the first async call to its operation and
        ''' then reused for every later call, so one delegate per operation serves all outstanding
        ''' requests.
        ''' </summary>
        Private DoWorkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitSendCustOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitSendRxOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitDeleteRxOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitSendChargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitPOSRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitPollRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials were chosen by the caller, or when the starting endpoint was not
        ''' local. The Url setter uses it so that it only reverses a choice the constructor made by
        ''' itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' At this point MyBase.Url is still empty, so the Url setter's local check on the old
            ' value is False and credentials stay unchanged. The flag is also still at its default
            ' of False.
            Me.Url = Global.Auditor_XML.My.MySettings.Default.Auditor_XML_AuditorWS_Auditor
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed property, which sets the flag to True, so the
                ' next line must come after it to mark the choice as automatic. For a localhost
                ' endpoint on port 8080, the flag ends False and default credentials end on.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting endpoint counts as explicit, so a later change of Url never
                ' touches UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when all three hold: the old address is
                ' local, the constructor turned them on by itself, and the new address is not
                ' local. For example, moving from localhost:8080 to a remote host turns them off,
                ' but moving from one localhost port to another keeps them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes through MyBase rather than the shadowed property, so the flag
                    ' stays False and a later move back to a local address is still handled
                    ' automatically.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, even of the current value, marks the choice as explicit, so the
                ' Url setter will no longer change it.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' The Completed events are raised only from the matching On...OperationCompleted handlers
        ''' below, after the base class hands back an async result.
        ''' </summary>
        Public Event DoWorkCompleted As DoWorkCompletedEventHandler
        
        Public Event SubmitSendCustCompleted As SubmitSendCustCompletedEventHandler
        
        Public Event SubmitSendRxCompleted As SubmitSendRxCompletedEventHandler
        
        Public Event SubmitDeleteRxCompleted As SubmitDeleteRxCompletedEventHandler
        
        Public Event SubmitSendChargeCompleted As SubmitSendChargeCompletedEventHandler
        
        Public Event SubmitPOSRequestCompleted As SubmitPOSRequestCompletedEventHandler
        
        Public Event SubmitPollRequestCompleted As SubmitPollRequestCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/DoWork", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DoWork()
            ' New Object(-1) {} is an array with zero elements, because DoWork sends no
            ' parameters. It returns no value, so Invoke's results are discarded.
            Me.Invoke("DoWork", New Object(-1) {})
        End Sub
        
        Public Overloads Sub DoWorkAsync()
            Me.DoWorkAsync(Nothing)
        End Sub
        
        Public Overloads Sub DoWorkAsync(ByVal userState As Object)
            ' The callback is created lazily, so an instance used only for blocking calls never
            ' allocates it.
            If (Me.DoWorkOperationCompleted Is Nothing) Then
                Me.DoWorkOperationCompleted = AddressOf Me.OnDoWorkOperationCompleted
            End If
            ' The callback goes through the SendOrPostCallback, which is posted via the
            ' synchronization context captured by the base class. In a UI application, the handler
            ' therefore usually runs on the thread that started the call.
            Me.InvokeAsync("DoWork", New Object(-1) {}, Me.DoWorkOperationCompleted, userState)
        End Sub
        
        Private Sub OnDoWorkOperationCompleted(ByVal arg As Object)
            ' DoWorkCompletedEvent is the hidden backing field of the DoWorkCompleted event. When
            ' nobody is subscribed, the result is dropped, and so is any error the call produced.
            If (Not (Me.DoWorkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' DoWork returns nothing, so the plain AsyncCompletedEventArgs carries only the
                ' error, the cancel flag and the user state.
                RaiseEvent DoWorkCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/SubmitSendCust", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitSendCust(ByVal storeID As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal storeIDSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal auth As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mess As SendCust) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> SendCust_Response
            ' Under the XmlSerializer naming convention, storeIDSpecified is not sent as an
            ' element itself. Instead, it decides whether storeID is written, so passing False
            ' leaves storeID out of the request. Invoke blocks until the reply arrives, and a SOAP
            ' fault from the server surfaces as an exception.
            Dim results() As Object = Me.Invoke("SubmitSendCust", New Object() {storeID, storeIDSpecified, auth, mess})
            ' Invoke returns the deserialized return value at index 0. Because the return is
            ' marked IsNullable, an xsi:nil reply yields Nothing rather than an empty object.
            Return CType(results(0),SendCust_Response)
        End Function
        
        Public Overloads Sub SubmitSendCustAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As SendCust)
            ' Passing Nothing as the user state works, but only one call with a Nothing state can
            ' then be told apart or cancelled at a time.
            Me.SubmitSendCustAsync(storeID, storeIDSpecified, auth, mess, Nothing)
        End Sub
        
        Public Overloads Sub SubmitSendCustAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As SendCust, ByVal userState As Object)
            If (Me.SubmitSendCustOperationCompleted Is Nothing) Then
                Me.SubmitSendCustOperationCompleted = AddressOf Me.OnSubmitSendCustOperationCompleted
            End If
            ' The argument array must follow the order of the method signature, because the base
            ' class maps it to the parameters of SubmitSendCust by position.
            Me.InvokeAsync("SubmitSendCust", New Object() {storeID, storeIDSpecified, auth, mess}, Me.SubmitSendCustOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitSendCustOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitSendCustCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Invoke's raw Results array is handed over unchanged. The event args type is left
                ' to extract and cast the response, and reading it after an error or a cancel is
                ' up to that type.
                RaiseEvent SubmitSendCustCompleted(Me, New SubmitSendCustCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/SubmitSendRx", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitSendRx(ByVal storeID As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal storeIDSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal auth As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mess As SendRx) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> SendRx_Response
            Dim results() As Object = Me.Invoke("SubmitSendRx", New Object() {storeID, storeIDSpecified, auth, mess})
            Return CType(results(0),SendRx_Response)
        End Function
        
        Public Overloads Sub SubmitSendRxAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As SendRx)
            Me.SubmitSendRxAsync(storeID, storeIDSpecified, auth, mess, Nothing)
        End Sub
        
        Public Overloads Sub SubmitSendRxAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As SendRx, ByVal userState As Object)
            If (Me.SubmitSendRxOperationCompleted Is Nothing) Then
                Me.SubmitSendRxOperationCompleted = AddressOf Me.OnSubmitSendRxOperationCompleted
            End If
            Me.InvokeAsync("SubmitSendRx", New Object() {storeID, storeIDSpecified, auth, mess}, Me.SubmitSendRxOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitSendRxOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitSendRxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitSendRxCompleted(Me, New SubmitSendRxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The delete operation reuses the SendRx message type for both its request and its
        ''' response. Any change to that type therefore affects both operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/SubmitDeleteRx", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitDeleteRx(ByVal storeID As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal storeIDSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal auth As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mess As SendRx) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> SendRx_Response
            Dim results() As Object = Me.Invoke("SubmitDeleteRx", New Object() {storeID, storeIDSpecified, auth, mess})
            Return CType(results(0),SendRx_Response)
        End Function
        
        Public Overloads Sub SubmitDeleteRxAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As SendRx)
            Me.SubmitDeleteRxAsync(storeID, storeIDSpecified, auth, mess, Nothing)
        End Sub
        
        Public Overloads Sub SubmitDeleteRxAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As SendRx, ByVal userState As Object)
            If (Me.SubmitDeleteRxOperationCompleted Is Nothing) Then
                Me.SubmitDeleteRxOperationCompleted = AddressOf Me.OnSubmitDeleteRxOperationCompleted
            End If
            ' A separate callback field and event keep delete completions apart from SubmitSendRx
            ' completions, even though both carry the same types.
            Me.InvokeAsync("SubmitDeleteRx", New Object() {storeID, storeIDSpecified, auth, mess}, Me.SubmitDeleteRxOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitDeleteRxOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitDeleteRxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitDeleteRxCompleted(Me, New SubmitDeleteRxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern as SubmitSendCust, with SendCharge as the message type and
        ''' SendCharge_Response as the reply type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/SubmitSendCharge", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitSendCharge(ByVal storeID As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal storeIDSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal auth As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mess As SendCharge) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> SendCharge_Response
            Dim results() As Object = Me.Invoke("SubmitSendCharge", New Object() {storeID, storeIDSpecified, auth, mess})
            Return CType(results(0),SendCharge_Response)
        End Function
        
        Public Overloads Sub SubmitSendChargeAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As SendCharge)
            Me.SubmitSendChargeAsync(storeID, storeIDSpecified, auth, mess, Nothing)
        End Sub
        
        Public Overloads Sub SubmitSendChargeAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As SendCharge, ByVal userState As Object)
            If (Me.SubmitSendChargeOperationCompleted Is Nothing) Then
                Me.SubmitSendChargeOperationCompleted = AddressOf Me.OnSubmitSendChargeOperationCompleted
            End If
            Me.InvokeAsync("SubmitSendCharge", New Object() {storeID, storeIDSpecified, auth, mess}, Me.SubmitSendChargeOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitSendChargeOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitSendChargeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitSendChargeCompleted(Me, New SubmitSendChargeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/SubmitPOSRequest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitPOSRequest(ByVal storeID As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal storeIDSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal auth As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mess As POSRequest) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
            Dim results() As Object = Me.Invoke("SubmitPOSRequest", New Object() {storeID, storeIDSpecified, auth, mess})
            ' The reply is a plain string rather than a response object. CStr on a nil reply gives
            ' Nothing, so callers should check for it before use.
            Return CStr(results(0))
        End Function
        
        Public Overloads Sub SubmitPOSRequestAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As POSRequest)
            Me.SubmitPOSRequestAsync(storeID, storeIDSpecified, auth, mess, Nothing)
        End Sub
        
        Public Overloads Sub SubmitPOSRequestAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As POSRequest, ByVal userState As Object)
            If (Me.SubmitPOSRequestOperationCompleted Is Nothing) Then
                Me.SubmitPOSRequestOperationCompleted = AddressOf Me.OnSubmitPOSRequestOperationCompleted
            End If
            Me.InvokeAsync("SubmitPOSRequest", New Object() {storeID, storeIDSpecified, auth, mess}, Me.SubmitPOSRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitPOSRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitPOSRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitPOSRequestCompleted(Me, New SubmitPOSRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/SubmitPollRequest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitPollRequest(ByVal storeID As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal storeIDSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal auth As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal itemLookupCode As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Poll_Response
            Dim results() As Object = Me.Invoke("SubmitPollRequest", New Object() {storeID, storeIDSpecified, auth, itemLookupCode})
            ' The cast expects a Poll_Response at index 0. A nil reply comes back as Nothing.
            Return CType(results(0),Poll_Response)
        End Function
        
        Public Overloads Sub SubmitPollRequestAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal itemLookupCode As String)
            Me.SubmitPollRequestAsync(storeID, storeIDSpecified, auth, itemLookupCode, Nothing)
        End Sub
        
        Public Overloads Sub SubmitPollRequestAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal itemLookupCode As String, ByVal userState As Object)
            If (Me.SubmitPollRequestOperationCompleted Is Nothing) Then
                Me.SubmitPollRequestOperationCompleted = AddressOf Me.OnSubmitPollRequestOperationCompleted
            End If
            ' Each pending async call is tracked by the base class under its userState. That same
            ' object is what CancelAsync needs to find the call.
            Me.InvokeAsync("SubmitPollRequest", New Object() {storeID, storeIDSpecified, auth, itemLookupCode}, Me.SubmitPollRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitPollRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitPollRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitPollRequestCompleted(Me, New SubmitPollRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The override only forwards to the base class. Cancelling needs the same userState
            ' object that was passed to one of the Async overloads, and the operation's Completed
            ' event then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty string count as not local, which lets the constructor's first
            ' Url assignment pass through before any address is set.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed address,
            ' so Url must always be an absolute URI.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Only the host name "localhost", in any letter case, on a port of 1024 or higher
            ' counts as local. A numeric loopback address or localhost on port 80 does not, so
            ' those leave the credential handling alone.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
