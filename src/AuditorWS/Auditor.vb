' Client proxy for a remote auditor SOAP service, built on SoapHttpClientProtocol, which sends the
' requests and serializes the arguments. Each operation has a blocking method that passes the
' operation name and a positional argument array to Invoke and casts the first result. It also has
' two async overloads that call InvokeAsync with a cached callback, whose handler turns
' InvokeCompletedEventArgs into a typed event. The endpoint comes from application settings. The
' shadowed Url and UseDefaultCredentials properties share one flag, so that moving from a local
' endpoint to a remote one drops default credentials unless the caller chose them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AuditorWS
    
    ''' <summary>
    ''' The binding name ties these operations to one binding of the service contract.
    ''' DebuggerStepThrough makes the debugger step over this class's members rather than into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BasicHttpBinding_IAuditor", [Namespace]:="http://tempuri.org/")>  _
    Public Class Auditor
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these callback fields starts as Nothing and is filled on the first async call of
        ''' its operation. Later calls reuse the same delegate, which points at the matching private
        ''' On...OperationCompleted handler.
        ''' </summary>
        Private DoWorkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitSendCustOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitSendRxOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitDeleteRxOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitSendChargeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitPOSRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SubmitPollRequestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is False only while the constructor itself has turned on default credentials for a
        ''' local endpoint. Setting UseDefaultCredentials through this class, or starting with a
        ''' non-local URL, makes it True, and the Url setter then leaves credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The Url assignment goes through the shadowed setter below, not straight to the base
        ''' property.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Auditor_XML_AuditorWS_Auditor
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must follow the line above, because the shadowed UseDefaultCredentials
                ' setter has just set the flag to True. Resetting it marks the credentials as
                ' chosen by the constructor, not by the caller.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL marks credentials as explicit, so later Url changes
                ' never clear UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property only for references typed as this class. Code that sets
        ''' Url through a SoapHttpClientProtocol or base-type reference skips the credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The check reads MyBase.Url before the assignment below, so it compares the old
                ' endpoint with the new one. Example: the old URL is localhost on port 8080, the
                ' flag is False, and the new URL is on port 80, so credentials are cleared. If the
                ' caller had set UseDefaultCredentials, the flag is True and nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so the flag stays False. Going
                    ' through the shadowed setter would mark the credentials as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this property counts as the caller's choice, even if it repeats
        ''' the current value. It stops the Url setter from clearing credentials later.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each completion event is raised from its private handler only when at least one
        ''' subscriber exists. Its arguments carry Error, Cancelled and the userState passed to the
        ''' async call.
        ''' </summary>
        Public Event DoWorkCompleted As DoWorkCompletedEventHandler
        
        Public Event SubmitSendCustCompleted As SubmitSendCustCompletedEventHandler
        
        Public Event SubmitSendRxCompleted As SubmitSendRxCompletedEventHandler
        
        Public Event SubmitDeleteRxCompleted As SubmitDeleteRxCompletedEventHandler
        
        Public Event SubmitSendChargeCompleted As SubmitSendChargeCompletedEventHandler
        
        Public Event SubmitPOSRequestCompleted As SubmitPOSRequestCompletedEventHandler
        
        Public Event SubmitPollRequestCompleted As SubmitPollRequestCompletedEventHandler
        
        ''' <summary>
        ''' The action and namespaces in the attribute must match the service contract, or the
        ''' server will not dispatch the request. Wrapped literal style puts the parameters inside
        ''' an element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/DoWork", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub DoWork()
            ' New Object(-1) {} is a zero-length array, since the operation takes no parameters.
            ' Invoke throws on a transport error or SOAP fault.
            Me.Invoke("DoWork", New Object(-1) {})
        End Sub
        
        Public Overloads Sub DoWorkAsync()
            ' Passes Nothing as userState, so the completion event reports no user state.
            Me.DoWorkAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the completion event and is the key CancelAsync uses
        ''' to find this call.
        ''' </summary>
        Public Overloads Sub DoWorkAsync(ByVal userState As Object)
            If (Me.DoWorkOperationCompleted Is Nothing) Then
                Me.DoWorkOperationCompleted = AddressOf Me.OnDoWorkOperationCompleted
            End If
            Me.InvokeAsync("DoWork", New Object(-1) {}, Me.DoWorkOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' With no subscribers the outcome, including any error, is dropped without notice. DoWork
        ''' returns nothing, so a plain AsyncCompletedEventArgs is enough here.
        ''' </summary>
        Private Sub OnDoWorkOperationCompleted(ByVal arg As Object)
            If (Not (Me.DoWorkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DoWorkCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' storeIDSpecified is marked XmlIgnore, and by the XmlSerializer Specified convention it
        ''' decides whether the storeID element is written at all. With False, storeID is left out
        ''' whatever its value. Because auth and mess are nullable, Nothing is sent as an element
        ''' marked nil rather than being left out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/SubmitSendCust", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitSendCust(ByVal storeID As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal storeIDSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal auth As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mess As SendCust) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> SendCust_Response
            ' Invoke matches array entries to the method's parameters by position, so this order
            ' must stay the same as the signature. The returned array holds the response value at
            ' index 0.
            Dim results() As Object = Me.Invoke("SubmitSendCust", New Object() {storeID, storeIDSpecified, auth, mess})
            Return CType(results(0),SendCust_Response)
        End Function
        
        Public Overloads Sub SubmitSendCustAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As SendCust)
            ' Forwards to the overload below with Nothing as userState.
            Me.SubmitSendCustAsync(storeID, storeIDSpecified, auth, mess, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback is created only once and shared by every SubmitSendCust async call on this
        ''' instance.
        ''' </summary>
        Public Overloads Sub SubmitSendCustAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As SendCust, ByVal userState As Object)
            If (Me.SubmitSendCustOperationCompleted Is Nothing) Then
                Me.SubmitSendCustOperationCompleted = AddressOf Me.OnSubmitSendCustOperationCompleted
            End If
            Me.InvokeAsync("SubmitSendCust", New Object() {storeID, storeIDSpecified, auth, mess}, Me.SubmitSendCustOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Results from the completed call are passed on so the typed event args can expose the
        ''' SendCust_Response.
        ''' </summary>
        Private Sub OnSubmitSendCustOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitSendCustCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitSendCustCompleted(Me, New SubmitSendCustCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The shape is the same as SubmitSendCust, but the message and response types are SendRx
        ''' and SendRx_Response.
        ''' </summary>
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
        ''' This uses the same SendRx message and SendRx_Response types as SubmitSendRx. The two
        ''' differ only in the operation name and SOAP action sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/SubmitDeleteRx", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitDeleteRx(ByVal storeID As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal storeIDSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal auth As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mess As SendRx) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> SendRx_Response
            ' Changing the operation name string here would send the request as a different
            ' operation, even though the payload types stay the same.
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
            Me.InvokeAsync("SubmitDeleteRx", New Object() {storeID, storeIDSpecified, auth, mess}, Me.SubmitDeleteRxOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' A subscriber to SubmitDeleteRxCompleted cannot tell which of several overlapping delete
        ''' calls finished except through UserState.
        ''' </summary>
        Private Sub OnSubmitDeleteRxOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitDeleteRxCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitDeleteRxCompleted(Me, New SubmitDeleteRxCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The storeIDSpecified, nullable auth and positional-array rules of SubmitSendCust apply
        ''' here with SendCharge types.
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
        
        ''' <summary>
        ''' The reply is a plain nullable string, so a nil response element comes back as Nothing,
        ''' and CType of Nothing to String stays Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/SubmitPOSRequest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitPOSRequest(ByVal storeID As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal storeIDSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal auth As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal mess As POSRequest) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
            Dim results() As Object = Me.Invoke("SubmitPOSRequest", New Object() {storeID, storeIDSpecified, auth, mess})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SubmitPOSRequestAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As POSRequest)
            Me.SubmitPOSRequestAsync(storeID, storeIDSpecified, auth, mess, Nothing)
        End Sub
        
        Public Overloads Sub SubmitPOSRequestAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal mess As POSRequest, ByVal userState As Object)
            If (Me.SubmitPOSRequestOperationCompleted Is Nothing) Then
                Me.SubmitPOSRequestOperationCompleted = AddressOf Me.OnSubmitPOSRequestOperationCompleted
            End If
            ' The argument order must match the blocking SubmitPOSRequest method, since both
            ' serialize through the same operation description.
            Me.InvokeAsync("SubmitPOSRequest", New Object() {storeID, storeIDSpecified, auth, mess}, Me.SubmitPOSRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitPOSRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitPOSRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitPOSRequestCompleted(Me, New SubmitPOSRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the other Submit operations, this one sends a single item lookup code string
        ''' instead of a message object, and the string may be Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IAuditor/SubmitPollRequest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SubmitPollRequest(ByVal storeID As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal storeIDSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal auth As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal itemLookupCode As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> Poll_Response
            Dim results() As Object = Me.Invoke("SubmitPollRequest", New Object() {storeID, storeIDSpecified, auth, itemLookupCode})
            Return CType(results(0),Poll_Response)
        End Function
        
        Public Overloads Sub SubmitPollRequestAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal itemLookupCode As String)
            Me.SubmitPollRequestAsync(storeID, storeIDSpecified, auth, itemLookupCode, Nothing)
        End Sub
        
        Public Overloads Sub SubmitPollRequestAsync(ByVal storeID As Integer, ByVal storeIDSpecified As Boolean, ByVal auth As String, ByVal itemLookupCode As String, ByVal userState As Object)
            If (Me.SubmitPollRequestOperationCompleted Is Nothing) Then
                Me.SubmitPollRequestOperationCompleted = AddressOf Me.OnSubmitPollRequestOperationCompleted
            End If
            ' The callback is cached in the same way as the other operations, so each async poll
            ' raises SubmitPollRequestCompleted through one shared handler.
            Me.InvokeAsync("SubmitPollRequest", New Object() {storeID, storeIDSpecified, auth, itemLookupCode}, Me.SubmitPollRequestOperationCompleted, userState)
        End Sub
        
        Private Sub OnSubmitPollRequestOperationCompleted(ByVal arg As Object)
            If (Not (Me.SubmitPollRequestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SubmitPollRequestCompleted(Me, New SubmitPollRequestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This forwards to the base class, which cancels the pending call registered under this
        ''' userState. A completion raised for that call reports Cancelled as True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes the Uri constructor throw. That exception reaches
            ' the constructor or the Url setter that called this method.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
