' Defines the XML-serialized data shapes and asynchronous completion plumbing for a web-service
' client. SendRx carries a flat outgoing record of account, address, phone, item, date and price
' fields. SendCust_Response carries a reply made only of strings. XmlSerializer maps each public
' property to an XML element in the namespace given by XmlTypeAttribute. Each
' Submit*CompletedEventArgs class holds the object array produced by an asynchronous call and
' exposes its first element as a typed Result, throwing first if the call failed or was cancelled.
' The delegates at the end give the matching handler signatures, and ChargeType lists the allowed
' charge kinds.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AuditorWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.datacontract.org/2004/07/CashRegister2")>  _
    Partial Public Class SendRx
        
        ''' <summary>
        ''' Each Boolean, Date and Double value below is paired with a ...Specified flag.
        ''' XmlSerializer writes the value element only when its flag is True, and it sets the flag
        ''' to True when it reads the element, so a value and its flag must be set together.
        ''' Example: numCost = 12.5 with numCostSpecified left False sends no numCost element, and
        ''' the receiver sees it as absent rather than 12.5.
        ''' </summary>
        Private blnChargeAccountField As Boolean
        
        ''' <summary>
        ''' Flags start False, so every value field of a new SendRx is left out of the XML until the
        ''' caller opts in. Reading XML that lacks an element leaves the value at its default and
        ''' its flag False.
        ''' </summary>
        Private blnChargeAccountFieldSpecified As Boolean
        
        Private blnEZCapField As Boolean
        
        Private blnEZCapFieldSpecified As Boolean
        
        Private blnHIPAAField As Boolean
        
        Private blnHIPAAFieldSpecified As Boolean
        
        ''' <summary>
        ''' Date is a value type and cannot be Nothing, so dDate and dDateFilled start at Date's
        ''' minimum value and signal absence only through their Specified flags.
        ''' </summary>
        Private dDateField As Date
        
        Private dDateFieldSpecified As Boolean
        
        Private dDateFilledField As Date
        
        Private dDateFilledFieldSpecified As Boolean
        
        ''' <summary>
        ''' Money fields are Double with a default of 0, so a zero balance and an unset balance are
        ''' told apart only by numBalanceSpecified. Double arithmetic also shows binary rounding;
        ''' for example, 0.1 + 0.2 is not exactly 0.3.
        ''' </summary>
        Private numBalanceField As Double
        
        Private numBalanceFieldSpecified As Boolean
        
        Private numCostField As Double
        
        Private numCostFieldSpecified As Boolean
        
        Private numCreditLimitField As Double
        
        Private numCreditLimitFieldSpecified As Boolean
        
        Private numPatientRespField As Double
        
        Private numPatientRespFieldSpecified As Boolean
        
        Private numTotalPriceField As Double
        
        Private numTotalPriceFieldSpecified As Boolean
        
        ''' <summary>
        ''' String fields need no Specified flag because Nothing itself marks absence. Their
        ''' properties are marked IsNullable, so a Nothing value is still written as an element
        ''' flagged xsi:nil instead of being dropped, and an empty string is written as an empty
        ''' element.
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
        
        ''' <summary>
        ''' sQty and sRefill are carried as text, so the serializer does no numeric check on them;
        ''' "2.5", "" or "abc" all pass through unchanged.
        ''' </summary>
        Private sQtyField As String
        
        Private sRefillField As String
        
        Private sRowIDField As String
        
        Private sRxField As String
        
        Private sStateField As String
        
        Private sZipField As String
        
        ''' <summary>
        ''' Plain pass-through property. The setter does not touch blnChargeAccountSpecified, so
        ''' setting this to True alone does not put it in the XML.
        ''' </summary>
        Public Property blnChargeAccount() As Boolean
            Get
                Return Me.blnChargeAccountField
            End Get
            Set
                Me.blnChargeAccountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer still pairs it with
        ''' blnChargeAccount by name, so the name must stay the value property's name plus
        ''' "Specified".
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blnChargeAccountSpecified() As Boolean
            Get
                Return Me.blnChargeAccountFieldSpecified
            End Get
            Set
                Me.blnChargeAccountFieldSpecified = value
            End Set
        End Property
        
        Public Property blnEZCap() As Boolean
            Get
                Return Me.blnEZCapField
            End Get
            Set
                Me.blnEZCapField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blnEZCapSpecified() As Boolean
            Get
                Return Me.blnEZCapFieldSpecified
            End Get
            Set
                Me.blnEZCapFieldSpecified = value
            End Set
        End Property
        
        Public Property blnHIPAA() As Boolean
            Get
                Return Me.blnHIPAAField
            End Get
            Set
                Me.blnHIPAAField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blnHIPAASpecified() As Boolean
            Get
                Return Me.blnHIPAAFieldSpecified
            End Get
            Set
                Me.blnHIPAAFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Date is stored and serialized as given, including its Kind. XmlSerializer writes an
        ''' offset for local times and a Z suffix for UTC times, so the sender's choice of Kind
        ''' changes the text the service receives.
        ''' </summary>
        Public Property dDate() As Date
            Get
                Return Me.dDateField
            End Get
            Set
                Me.dDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dDateSpecified() As Boolean
            Get
                Return Me.dDateFieldSpecified
            End Get
            Set
                Me.dDateFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' No order is enforced between dDate and dDateFilled. Either may be sent without the other
        ''' by setting only its own flag.
        ''' </summary>
        Public Property dDateFilled() As Date
            Get
                Return Me.dDateFilledField
            End Get
            Set
                Me.dDateFilledField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dDateFilledSpecified() As Boolean
            Get
                Return Me.dDateFilledFieldSpecified
            End Get
            Set
                Me.dDateFilledFieldSpecified = value
            End Set
        End Property
        
        Public Property numBalance() As Double
            Get
                Return Me.numBalanceField
            End Get
            Set
                Me.numBalanceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numBalanceSpecified() As Boolean
            Get
                Return Me.numBalanceFieldSpecified
            End Get
            Set
                Me.numBalanceFieldSpecified = value
            End Set
        End Property
        
        Public Property numCost() As Double
            Get
                Return Me.numCostField
            End Get
            Set
                Me.numCostField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numCostSpecified() As Boolean
            Get
                Return Me.numCostFieldSpecified
            End Get
            Set
                Me.numCostFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' numCreditLimit, numBalance, numPatientResp and numTotalPrice are stored independently.
        ''' Nothing here checks that a balance stays under the limit or that numPatientResp is no
        ''' more than numTotalPrice.
        ''' </summary>
        Public Property numCreditLimit() As Double
            Get
                Return Me.numCreditLimitField
            End Get
            Set
                Me.numCreditLimitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numCreditLimitSpecified() As Boolean
            Get
                Return Me.numCreditLimitFieldSpecified
            End Get
            Set
                Me.numCreditLimitFieldSpecified = value
            End Set
        End Property
        
        Public Property numPatientResp() As Double
            Get
                Return Me.numPatientRespField
            End Get
            Set
                Me.numPatientRespField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numPatientRespSpecified() As Boolean
            Get
                Return Me.numPatientRespFieldSpecified
            End Get
            Set
                Me.numPatientRespFieldSpecified = value
            End Set
        End Property
        
        Public Property numTotalPrice() As Double
            Get
                Return Me.numTotalPriceField
            End Get
            Set
                Me.numTotalPriceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numTotalPriceSpecified() As Boolean
            Get
                Return Me.numTotalPriceFieldSpecified
            End Get
            Set
                Me.numTotalPriceFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' sAccount and sMasterAccount are independent strings, and nothing here checks that they
        ''' agree or are non-empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sAccount() As String
            Get
                Return Me.sAccountField
            End Get
            Set
                Me.sAccountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sAddress1() As String
            Get
                Return Me.sAddress1Field
            End Get
            Set
                Me.sAddress1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sAddress2() As String
            Get
                Return Me.sAddress2Field
            End Get
            Set
                Me.sAddress2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sCity() As String
            Get
                Return Me.sCityField
            End Get
            Set
                Me.sCityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sFirstName() As String
            Get
                Return Me.sFirstNameField
            End Get
            Set
                Me.sFirstNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sLastName() As String
            Get
                Return Me.sLastNameField
            End Get
            Set
                Me.sLastNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sLookupCode() As String
            Get
                Return Me.sLookupCodeField
            End Get
            Set
                Me.sLookupCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sMasterAccount() As String
            Get
                Return Me.sMasterAccountField
            End Get
            Set
                Me.sMasterAccountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sNDC() As String
            Get
                Return Me.sNDCField
            End Get
            Set
                Me.sNDCField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sPhone1() As String
            Get
                Return Me.sPhone1Field
            End Get
            Set
                Me.sPhone1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sPhone2() As String
            Get
                Return Me.sPhone2Field
            End Get
            Set
                Me.sPhone2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sQty() As String
            Get
                Return Me.sQtyField
            End Get
            Set
                Me.sQtyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sRefill() As String
            Get
                Return Me.sRefillField
            End Get
            Set
                Me.sRefillField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sRowID() As String
            Get
                Return Me.sRowIDField
            End Get
            Set
                Me.sRowIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sRx() As String
            Get
                Return Me.sRxField
            End Get
            Set
                Me.sRxField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sState() As String
            Get
                Return Me.sStateField
            End Get
            Set
                Me.sStateField = value
            End Set
        End Property
        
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.datacontract.org/2004/07/CashRegister2")>  _
    Partial Public Class SendCust_Response
        
        ''' <summary>
        ''' SendCust_Response holds only strings, so it has no Specified flags. Any field whose
        ''' element is absent or nil in the reply reads as Nothing, so test for Nothing before using
        ''' sStatus, sMessage or the others.
        ''' </summary>
        Private sCustAcctNumField As String
        
        Private sFirstNameField As String
        
        Private sLastNameField As String
        
        Private sMasterAccountField As String
        
        Private sMessageField As String
        
        Private sRowIDField As String
        
        ''' <summary>
        ''' No set of allowed values is enforced on sStatus; any text the reply carries is kept as
        ''' is.
        ''' </summary>
        Private sStatusField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sCustAcctNum() As String
            Get
                Return Me.sCustAcctNumField
            End Get
            Set
                Me.sCustAcctNumField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sFirstName() As String
            Get
                Return Me.sFirstNameField
            End Get
            Set
                Me.sFirstNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sLastName() As String
            Get
                Return Me.sLastNameField
            End Get
            Set
                Me.sLastNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sMasterAccount() As String
            Get
                Return Me.sMasterAccountField
            End Get
            Set
                Me.sMasterAccountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sMessage() As String
            Get
                Return Me.sMessageField
            End Get
            Set
                Me.sMessageField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sRowID() As String
            Get
                Return Me.sRowIDField
            End Get
            Set
                Me.sRowIDField = value
            End Set
        End Property
        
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SubmitSendCustCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The completion-argument classes below share one shape. The asynchronous call's result
        ''' array goes in, and Result hands back its first element cast to the operation's reply
        ''' type.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Declared Friend, so only code in the same assembly can build these arguments. The
        ''' exception, cancelled and userState values go to the base class, which exposes them as
        ''' Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' MyBase.New must be the first statement of the constructor; it records the outcome
            ' before the result array is stored.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is kept as passed. If it were Nothing or empty, indexing in
            ' Result would throw, but the base-class check runs first, so a failed or cancelled
            ' call reports its own exception instead.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SendCust_Response
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, and an InvalidOperationException when it was cancelled. Read
                ' Error or Cancelled first to avoid catching these.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element comes back as Nothing, and an element of any other type throws
                ' InvalidCastException.
                Return CType(Me.results(0),SendCust_Response)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SubmitSendRxCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as SubmitSendCustCompletedEventArgs; only the reply type that Result casts
        ''' to differs.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SendRx_Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),SendRx_Response)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SubmitDeleteRxCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The delete operation yields the same SendRx_Response type as the send operation, so one
        ''' piece of handling code can serve both replies.
        ''' </summary>
        Public ReadOnly Property Result() As SendRx_Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),SendRx_Response)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SubmitSendChargeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As SendCharge_Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),SendCharge_Response)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SubmitPOSRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This reply is a plain String cast from results(0), so Result is Nothing whenever that
        ''' element is Nothing; there is no wrapper object to inspect.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SubmitPollRequestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Like the other classes, Result reads only results(0) and ignores any further elements of
        ''' the array.
        ''' </summary>
        Public ReadOnly Property Result() As Poll_Response
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Poll_Response)
            End Get
        End Property
    End Class
    
End Namespace

Namespace AuditorWS
    
    ''' <summary>
    ''' The members get implicit values PAYMENT = 0, CHARGE = 1 and CREDIT = 2. XmlSerializer writes
    ''' the member name as text, so renaming a member changes the XML, while reordering changes only
    ''' the numbers held in memory.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.datacontract.org/2004/07/CashRegister2")>  _
    Public Enum ChargeType
        
        PAYMENT
        
        CHARGE
        
        CREDIT
    End Enum
    
    ''' <summary>
    ''' This handler takes the base AsyncCompletedEventArgs because no typed result is attached, so
    ''' only Error, Cancelled and UserState are available.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub DoWorkCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Each Submit...CompletedEventHandler pairs an operation with its own argument class, so a
    ''' handler can read e.Result already typed. Reading Result after a failed or cancelled call
    ''' throws, as described above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub SubmitSendCustCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitSendCustCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub SubmitSendRxCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitSendRxCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub SubmitDeleteRxCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitDeleteRxCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub SubmitSendChargeCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitSendChargeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub SubmitPOSRequestCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitPOSRequestCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub SubmitPollRequestCompletedEventHandler(ByVal sender As Object, ByVal e As SubmitPollRequestCompletedEventArgs)
    
End Namespace
