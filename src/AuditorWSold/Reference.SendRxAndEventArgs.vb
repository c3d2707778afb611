' Defines the XML-serializable message types and the asynchronous completion arguments used when
' exchanging record data with a web service. SendRx carries one outgoing record. Each of its
' Boolean, Date and Double members has a companion Specified flag that decides whether the
' XmlSerializer writes that element at all. Its string members are written as nil elements when
' they are Nothing. SendCust_Response holds only nullable strings read back from the service. Each
' Submit...CompletedEventArgs class wraps the object array from a finished call along with the
' error, cancellation flag and caller state, and its Result property throws if the call failed
' before casting the first array element to the expected reply type.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AuditorWSold
    
    ''' <summary>
    ''' SendRx is a plain data holder with no logic: the serializer reads and writes its public
    ''' properties, so renaming a property or changing its type changes the XML element the service
    ''' sees. The Serializable attribute also lets runtime serialization copy the private fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister")>  _
    Public Class SendRx
        
        ''' <summary>
        ''' Each Boolean, Date and Double value below is paired with a matching Specified field.
        ''' Keep each pair together, because the serializer finds the flag by the property name
        ''' followed by Specified.
        ''' </summary>
        Private blnChargeAccountField As Boolean
        
        ''' <summary>
        ''' Starts False, so a new SendRx leaves blnChargeAccount out of the XML even after
        ''' blnChargeAccount is set to True, until this flag is also set to True.
        ''' </summary>
        Private blnChargeAccountFieldSpecified As Boolean
        
        Private blnEZCapField As Boolean
        
        Private blnEZCapFieldSpecified As Boolean
        
        Private blnHIPAAField As Boolean
        
        Private blnHIPAAFieldSpecified As Boolean
        
        ''' <summary>
        ''' Defaults to Date.MinValue (1 January 0001). Because dDateFieldSpecified also starts
        ''' False, that default is not sent unless a caller marks the date as specified.
        ''' </summary>
        Private dDateField As Date
        
        ''' <summary>
        ''' Must be set to True alongside dDate for the date to reach the service; otherwise the
        ''' element is left out.
        ''' </summary>
        Private dDateFieldSpecified As Boolean
        
        Private dDateFilledField As Date
        
        Private dDateFilledFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Double amount can be told apart from zero only through its Specified flag. With
        ''' numBalance = 0 and numBalanceSpecified = False no element is written, while setting the
        ''' flag to True sends an element holding 0.
        ''' </summary>
        Private numBalanceField As Double
        
        Private numBalanceFieldSpecified As Boolean
        
        Private numCostField As Double
        
        Private numCostFieldSpecified As Boolean
        
        Private numCreditLimitField As Double
        
        Private numCreditLimitFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same pairing as the other amounts: numPatientResp is written only while
        ''' numPatientRespFieldSpecified is True.
        ''' </summary>
        Private numPatientRespField As Double
        
        Private numPatientRespFieldSpecified As Boolean
        
        Private numTotalPriceField As Double
        
        Private numTotalPriceFieldSpecified As Boolean
        
        ''' <summary>
        ''' String members have no Specified companion. A Nothing value is still written, as an
        ''' element marked nil, because their properties set IsNullable to true.
        ''' </summary>
        Private sAccountField As String
        
        Private sAddress1Field As String
        
        Private sAddress2Field As String
        
        Private sCityField As String
        
        Private sFirstNameField As String
        
        Private sLastNameField As String
        
        Private sLookupCodeField As String
        
        Private sMasterAccountField As String
        
        Private sNDCField As String
        
        Private sPhone1Field As String
        
        Private sPhone2Field As String
        
        Private sQtyField As String
        
        Private sRefillField As String
        
        Private sRowIDField As String
        
        Private sRxField As String
        
        Private sStateField As String
        
        Private sZipField As String
        
        '''<remarks/>
        Public Property blnChargeAccount() As Boolean
            Get
                Return Me.blnChargeAccountField
            End Get
            Set
                ' Assigning a value leaves blnChargeAccountSpecified unchanged, so a caller that
                ' wants the value sent must set both properties.
                Me.blnChargeAccountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blnChargeAccountSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML. When reading, the serializer
                ' sets it to True if the matching element was present, so after deserialization a
                ' False flag means the element was absent rather than that the value was False.
                Return Me.blnChargeAccountFieldSpecified
            End Get
            Set
                Me.blnChargeAccountFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property blnEZCap() As Boolean
            Get
                Return Me.blnEZCapField
            End Get
            Set
                Me.blnEZCapField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blnEZCapSpecified() As Boolean
            Get
                Return Me.blnEZCapFieldSpecified
            End Get
            Set
                Me.blnEZCapFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property blnHIPAA() As Boolean
            Get
                Return Me.blnHIPAAField
            End Get
            Set
                Me.blnHIPAAField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blnHIPAASpecified() As Boolean
            Get
                Return Me.blnHIPAAFieldSpecified
            End Get
            Set
                Me.blnHIPAAFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dDate() As Date
            Get
                Return Me.dDateField
            End Get
            Set
                Me.dDateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dDateSpecified() As Boolean
            Get
                Return Me.dDateFieldSpecified
            End Get
            Set
                Me.dDateFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property dDateFilled() As Date
            Get
                Return Me.dDateFilledField
            End Get
            Set
                ' dDateFilled is independent of dDate, and each has its own flag, so either date
                ' can be sent without the other.
                Me.dDateFilledField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dDateFilledSpecified() As Boolean
            Get
                Return Me.dDateFilledFieldSpecified
            End Get
            Set
                Me.dDateFilledFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property numBalance() As Double
            Get
                Return Me.numBalanceField
            End Get
            Set
                ' No rounding or range check is applied; the Double is stored exactly as given,
                ' negative values included.
                Me.numBalanceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numBalanceSpecified() As Boolean
            Get
                Return Me.numBalanceFieldSpecified
            End Get
            Set
                ' Set this to True after assigning numBalance, or the balance is dropped from the
                ' outgoing XML.
                Me.numBalanceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property numCost() As Double
            Get
                Return Me.numCostField
            End Get
            Set
                Me.numCostField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numCostSpecified() As Boolean
            Get
                Return Me.numCostFieldSpecified
            End Get
            Set
                Me.numCostFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property numCreditLimit() As Double
            Get
                Return Me.numCreditLimitField
            End Get
            Set
                ' No relation between numCreditLimit and numBalance is enforced in this class;
                ' each is stored and sent on its own.
                Me.numCreditLimitField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numCreditLimitSpecified() As Boolean
            Get
                Return Me.numCreditLimitFieldSpecified
            End Get
            Set
                Me.numCreditLimitFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property numPatientResp() As Double
            Get
                Return Me.numPatientRespField
            End Get
            Set
                Me.numPatientRespField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numPatientRespSpecified() As Boolean
            Get
                Return Me.numPatientRespFieldSpecified
            End Get
            Set
                Me.numPatientRespFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property numTotalPrice() As Double
            Get
                Return Me.numTotalPriceField
            End Get
            Set
                ' numTotalPrice is not computed from numCost or numPatientResp here; it holds
                ' whatever value the caller assigns.
                Me.numTotalPriceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numTotalPriceSpecified() As Boolean
            Get
                Return Me.numTotalPriceFieldSpecified
            End Get
            Set
                Me.numTotalPriceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sAccount() As String
            Get
                ' Because IsNullable is true, Nothing is sent as an element marked nil instead of
                ' being left out, so the service always receives an sAccount element. An empty
                ' string is sent as an element with no content and no nil marker.
                Return Me.sAccountField
            End Get
            Set
                Me.sAccountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sAddress1() As String
            Get
                Return Me.sAddress1Field
            End Get
            Set
                Me.sAddress1Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sAddress2() As String
            Get
                Return Me.sAddress2Field
            End Get
            Set
                Me.sAddress2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sCity() As String
            Get
                Return Me.sCityField
            End Get
            Set
                Me.sCityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sFirstName() As String
            Get
                Return Me.sFirstNameField
            End Get
            Set
                Me.sFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sLastName() As String
            Get
                Return Me.sLastNameField
            End Get
            Set
                Me.sLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sLookupCode() As String
            Get
                Return Me.sLookupCodeField
            End Get
            Set
                Me.sLookupCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sMasterAccount() As String
            Get
                Return Me.sMasterAccountField
            End Get
            Set
                Me.sMasterAccountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sNDC() As String
            Get
                Return Me.sNDCField
            End Get
            Set
                Me.sNDCField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sPhone1() As String
            Get
                Return Me.sPhone1Field
            End Get
            Set
                Me.sPhone1Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sPhone2() As String
            Get
                Return Me.sPhone2Field
            End Get
            Set
                Me.sPhone2Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sQty() As String
            Get
                ' Quantity travels as text, so no numeric parsing or validation happens here. A
                ' value assigned as "30" is sent as exactly those characters.
                Return Me.sQtyField
            End Get
            Set
                Me.sQtyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sRefill() As String
            Get
                ' sRefill is likewise text, and the class does not check that it holds a number.
                Return Me.sRefillField
            End Get
            Set
                Me.sRefillField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sRowID() As String
            Get
                Return Me.sRowIDField
            End Get
            Set
                Me.sRowIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sRx() As String
            Get
                Return Me.sRxField
            End Get
            Set
                Me.sRxField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sState() As String
            Get
                Return Me.sStateField
            End Get
            Set
                Me.sStateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sZip() As String
            Get
                Return Me.sZipField
            End Get
            Set
                Me.sZipField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister")>  _
    Public Class SendCust_Response
        
        ''' <summary>
        ''' Every reply member is a nullable string with no Specified flag. A missing element and a
        ''' nil element both leave the property as Nothing after deserialization, so readers of
        ''' these properties can receive Nothing.
        ''' </summary>
        Private sCustAcctNumField As String
        
        Private sFirstNameField As String
        
        Private sLastNameField As String
        
        Private sMasterAccountField As String
        
        ''' <summary>
        ''' sMessage and sStatus are kept as raw text, and this class attaches no meaning to
        ''' particular status values.
        ''' </summary>
        Private sMessageField As String
        
        Private sRowIDField As String
        
        Private sStatusField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sCustAcctNum() As String
            Get
                Return Me.sCustAcctNumField
            End Get
            Set
                Me.sCustAcctNumField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sFirstName() As String
            Get
                Return Me.sFirstNameField
            End Get
            Set
                Me.sFirstNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sLastName() As String
            Get
                Return Me.sLastNameField
            End Get
            Set
                Me.sLastNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sMasterAccount() As String
            Get
                Return Me.sMasterAccountField
            End Get
            Set
                Me.sMasterAccountField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sMessage() As String
            Get
                Return Me.sMessageField
            End Get
            Set
                Me.sMessageField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sRowID() As String
            Get
                Return Me.sRowIDField
            End Get
            Set
                Me.sRowIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sStatus() As String
            Get
                Return Me.sStatusField
            End Get
            Set
                Me.sStatusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitSendCustCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the return values of the finished call. Result reads only element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly. The exception, cancelled and userState
        ''' arguments go to AsyncCompletedEventArgs, which exposes them as Error, Cancelled and
        ''' UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array reference is stored as given, not copied, so Result reads the same array
            ' the constructor received.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As SendCust_Response
            Get
                ' Throws before the cast when the call ended badly: a TargetInvocationException
                ' wrapping Error if Error is set, otherwise an InvalidOperationException if
                ' Cancelled is True. Check Error and Cancelled first, or be ready to catch these
                ' exceptions.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to a class acts as a reference cast. A Nothing element yields
                ' Nothing, while an element of another type raises InvalidCastException.
                Return CType(Me.results(0),SendCust_Response)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitSendRxCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other completion classes; the first array element carries the
        ''' SendRx_Response reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As SendRx_Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 is read only after the error and cancellation check above has passed.
                Return CType(Me.results(0),SendRx_Response)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitDeleteRxCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As SendRx_Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the same SendRx_Response type as SubmitSendRxCompletedEventArgs, so one
                ' reply-handling routine can serve both completions.
                Return CType(Me.results(0),SendRx_Response)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitSendChargeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Error, Cancelled and UserState come from the base class; this subclass adds only the
        ''' typed Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As SendCharge_Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Casts to SendCharge_Response. As with the other typed results, a Nothing element
                ' gives Nothing rather than an error.
                Return CType(Me.results(0),SendCharge_Response)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitPOSRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String converts rather than only casting, so a non-string
                ' element such as a number would come back as its text form instead of failing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SubmitPollRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results array for Result and hands the error, cancellation flag and caller
        ''' state to the base class, as the other completion classes do.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Poll_Response
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 is cast to Poll_Response only after the Error and Cancelled checks on
                ' the line above succeed.
                Return CType(Me.results(0),Poll_Response)
            End Get
        End Property
    End Class
    
End Namespace
