' Defines the data shapes exchanged with a SOAP web service through XmlSerializer: customer
' records (SendCust), point-of-sale item requests (POSRequest), charge requests and replies
' (SendCharge, SendCharge_Response), Rx replies (SendRx_Response) and poll replies (Poll_Response)
' that carry Signature entries. The types do no work of their own: a caller fills one in, and the
' serializer turns its public properties into XML elements named after them in the namespace set
' by XmlType, or fills them back in from a reply. Renaming a property therefore changes the XML.
' Each Boolean, Date, Double and Decimal property has an XxxSpecified partner: the element is
' written only when that flag is True, and reading the element sets the flag to True. Every String
' property is marked nullable, so Nothing goes out as an explicit nil element and is not dropped.
Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace AuditorWS
    
    ''' <summary>
    ''' Customer account record. XmlSerializer handles it only through its public properties. Those
    ''' properties are in alphabetical order, and the serializer writes elements in declaration
    ''' order, so a member added out of sequence shifts the order of elements on the wire.
    ''' Serializable also allows runtime serialization, which copies the private fields, Specified
    ''' flags included. DesignerCategory("code") makes the IDE open the class in the code editor,
    ''' not a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister2")>  _
    Public Class SendCust
        
        ''' <summary>
        ''' Backing store for blnAccountActive. It starts False, and a reply without this element
        ''' also leaves it False, so only blnAccountActiveSpecified tells an absent value from a
        ''' real False.
        ''' </summary>
        Private blnAccountActiveField As Boolean
        
        ''' <summary>
        ''' Starts False. A new SendCust therefore omits blnAccountActive even after that property
        ''' is set True, until this flag is set too.
        ''' </summary>
        Private blnAccountActiveFieldSpecified As Boolean
        
        Private blnChargeAccountField As Boolean
        
        Private blnChargeAccountFieldSpecified As Boolean
        
        Private blnEZCapField As Boolean
        
        Private blnEZCapFieldSpecified As Boolean
        
        Private blnHIPAAField As Boolean
        
        Private blnHIPAAFieldSpecified As Boolean
        
        Private blnTaxExemptField As Boolean
        
        Private blnTaxExemptFieldSpecified As Boolean
        
        ''' <summary>
        ''' Date defaults to #1/1/0001#, which is Date.MinValue. While dDOBFieldSpecified stays
        ''' False that default is never written, so an unset date does not reach the service as a
        ''' value.
        ''' </summary>
        Private dDOBField As Date
        
        Private dDOBFieldSpecified As Boolean
        
        ''' <summary>
        ''' This field is Double, whereas POSRequest and SendCharge hold money as Decimal. Under
        ''' Option Strict, moving it into a Decimal needs an explicit CDec. Binary floating point
        ''' may also hold an amount such as 0.1 only approximately.
        ''' </summary>
        Private numARBalanceField As Double
        
        Private numARBalanceFieldSpecified As Boolean
        
        Private numCreditLimitField As Double
        
        Private numCreditLimitFieldSpecified As Boolean
        
        ''' <summary>
        ''' Like every String field here, this starts as Nothing. The IsNullable attribute on its
        ''' property writes Nothing as a nil element, not as an omission.
        ''' </summary>
        Private sAccountField As String
        
        Private sAddress1Field As String
        
        Private sAddress2Field As String
        
        Private sCityField As String
        
        Private sFirstNameField As String
        
        Private sLastNameField As String
        
        Private sMasterAccountField As String
        
        Private sPatientNotesField As String
        
        Private sPhone1Field As String
        
        Private sPhone2Field As String
        
        ''' <summary>
        ''' sRowID also appears in SendCharge, SendCharge_Response and SendRx_Response. No code here
        ''' links these, so callers copy the value from one to another themselves.
        ''' </summary>
        Private sRowIDField As String
        
        Private sStateField As String
        
        Private sZipField As String
        
        ''' <summary>
        ''' A plain pass-through accessor with no checks, as is every property in this file. Range
        ''' and format rules belong to the callers.
        ''' </summary>
        Public Property blnAccountActive() As Boolean
            Get
                Return Me.blnAccountActiveField
            End Get
            Set
                ' Stores the value as given and leaves blnAccountActiveSpecified alone. Setting
                ' the value does not by itself make it serialize.
                Me.blnAccountActiveField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer still finds it by name, so
        ''' it must be spelled exactly as the target property plus Specified, or the pairing quietly
        ''' stops working.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blnAccountActiveSpecified() As Boolean
            Get
                Return Me.blnAccountActiveFieldSpecified
            End Get
            Set
                ' The serializer sets this to True when it reads a blnAccountActive element.
                ' Before sending, the caller must set it.
                Me.blnAccountActiveFieldSpecified = value
            End Set
        End Property
        
        Public Property blnChargeAccount() As Boolean
            Get
                Return Me.blnChargeAccountField
            End Get
            Set
                Me.blnChargeAccountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Example: blnChargeAccount = True with this flag left False sends no blnChargeAccount
        ''' element at all, so the service gets no value, not True.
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
        
        ''' <summary>
        ''' Same pairing as the others. A reply lacking blnEZCap leaves both blnEZCap and this flag
        ''' False.
        ''' </summary>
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
        
        Public Property blnTaxExempt() As Boolean
            Get
                Return Me.blnTaxExemptField
            End Get
            Set
                Me.blnTaxExemptField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting blnTaxExempt = False together with this flag True sends an explicit false. With
        ''' this flag False, nothing is sent.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blnTaxExemptSpecified() As Boolean
            Get
                Return Me.blnTaxExemptFieldSpecified
            End Get
            Set
                Me.blnTaxExemptFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' A reply without a dDOB element leaves this at #1/1/0001# and dDOBSpecified False. Test
        ''' the flag before using the date in comparisons or display.
        ''' </summary>
        Public Property dDOB() As Date
            Get
                Return Me.dDOBField
            End Get
            Set
                Me.dDOBField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dDOBSpecified() As Boolean
            Get
                Return Me.dDOBFieldSpecified
            End Get
            Set
                Me.dDOBFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Double is accepted, including negatives, NaN and infinities. XmlSerializer writes
        ''' these as NaN, INF or -INF.
        ''' </summary>
        Public Property numARBalance() As Double
            Get
                Return Me.numARBalanceField
            End Get
            Set
                Me.numARBalanceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property numARBalanceSpecified() As Boolean
            Get
                Return Me.numARBalanceFieldSpecified
            End Get
            Set
                Me.numARBalanceFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' No relation between numCreditLimit and numARBalance is enforced here, so a balance above
        ''' the limit is stored as given.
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
        
        ''' <summary>
        ''' IsNullable:=true writes Nothing as an sAccount element with xsi:nil set to true. Without
        ''' the attribute the element would simply be left out. Reading a nil element gives Nothing
        ''' back.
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
        
        ''' <summary>
        ''' sMasterAccount appears under the same name and type in SendCharge, SendCharge_Response
        ''' and SendRx_Response. Values pass between those types only by explicit copying.
        ''' </summary>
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
        Public Property sPatientNotes() As String
            Get
                Return Me.sPatientNotesField
            End Get
            Set
                Me.sPatientNotesField = value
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
        Public Property sRowID() As String
            Get
                Return Me.sRowIDField
            End Get
            Set
                Me.sRowIDField = value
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
        
        ''' <summary>
        ''' Kept as String, so leading zeros survive. A numeric type would turn 01234 into 1234.
        ''' </summary>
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
    
    ''' <summary>
    ''' One signature entry, found inside Poll_Response.Signatures. DebuggerStepThrough makes the
    ''' debugger step over these accessors rather than into them. The Specified and nil rules are
    ''' the same as in SendCust.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister2")>  _
    Public Class Signature
        
        Private relationshipField As String
        
        ''' <summary>
        ''' The image is carried as text. No code here encodes or decodes it, so its format is
        ''' handled wholly by callers.
        ''' </summary>
        Private sigImageField As String
        
        Private sigReasonField As String
        
        Private timeField As Date
        
        Private timeFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Relationship() As String
            Get
                Return Me.relationshipField
            End Get
            Set
                Me.relationshipField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SigImage() As String
            Get
                Return Me.sigImageField
            End Get
            Set
                Me.sigImageField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SigReason() As String
            Get
                Return Me.sigReasonField
            End Get
            Set
                Me.sigReasonField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A reply that lacks Time leaves it at Date.MinValue with TimeSpecified False. When
        ''' sending, set TimeSpecified to True, or the timestamp is dropped.
        ''' </summary>
        Public Property Time() As Date
            Get
                Return Me.timeField
            End Get
            Set
                Me.timeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TimeSpecified() As Boolean
            Get
                Return Me.timeFieldSpecified
            End Get
            Set
                Me.timeFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to a poll, with item, register and sale fields plus any number of Signature entries.
    ''' Status, ItemStatus and Message are plain strings, and no code here maps them to fixed
    ''' values. Under VB's default Option Compare Binary, comparing them to expected text with = is
    ''' case-sensitive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister2")>  _
    Public Class Poll_Response
        
        Private counselingField As Boolean
        
        Private counselingFieldSpecified As Boolean
        
        Private eZCapField As Boolean
        
        Private eZCapFieldSpecified As Boolean
        
        Private itemLookupCodeField As String
        
        Private itemStatusField As String
        
        Private messageField As String
        
        Private registerIDField As String
        
        ''' <summary>
        ''' Relationship exists both here and on each Signature. The class keeps no rule that ties
        ''' the two together.
        ''' </summary>
        Private relationshipField As String
        
        ''' <summary>
        ''' Defaults to Date.MinValue. Only SaleTimeSpecified shows whether the reply really carried
        ''' a sale time.
        ''' </summary>
        Private saleTimeField As Date
        
        Private saleTimeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nothing until it is assigned, or until a non-nil Signatures element is read.
        ''' </summary>
        Private signaturesField() As Signature
        
        Private statusField As String
        
        Public Property Counseling() As Boolean
            Get
                Return Me.counselingField
            End Get
            Set
                Me.counselingField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CounselingSpecified() As Boolean
            Get
                Return Me.counselingFieldSpecified
            End Get
            Set
                Me.counselingFieldSpecified = value
            End Set
        End Property
        
        Public Property EZCap() As Boolean
            Get
                Return Me.eZCapField
            End Get
            Set
                Me.eZCapField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property EZCapSpecified() As Boolean
            Get
                Return Me.eZCapFieldSpecified
            End Get
            Set
                Me.eZCapFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItemLookupCode() As String
            Get
                Return Me.itemLookupCodeField
            End Get
            Set
                Me.itemLookupCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItemStatus() As String
            Get
                Return Me.itemStatusField
            End Get
            Set
                Me.itemStatusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property RegisterID() As String
            Get
                Return Me.registerIDField
            End Get
            Set
                Me.registerIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Relationship() As String
            Get
                Return Me.relationshipField
            End Get
            Set
                Me.relationshipField = value
            End Set
        End Property
        
        Public Property SaleTime() As Date
            Get
                Return Me.saleTimeField
            End Get
            Set
                Me.saleTimeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SaleTimeSpecified() As Boolean
            Get
                Return Me.saleTimeFieldSpecified
            End Get
            Set
                Me.saleTimeFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' With XmlArray and IsNullable, Nothing is written as a nil Signatures element, and an
        ''' empty array as an empty Signatures element. Each entry becomes a child Signature
        ''' element, in array order. A missing or nil element leaves the property Nothing, so check
        ''' for Nothing before looping.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        Public Property Signatures() As Signature()
            Get
                Return Me.signaturesField
            End Get
            Set
                Me.signaturesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Point-of-sale item request with patient, address, price and flag fields. Money is held as
    ''' Decimal, which is exact in base 10, so 4.99 is stored exactly, unlike the Double amounts in
    ''' SendCust and SendRx_Response. Each Decimal, Date and Boolean has a Specified partner that
    ''' must be set for the value to be sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister2")>  _
    Public Class POSRequest
        
        Private address1Field As String
        
        Private address2Field As String
        
        Private birthdayField As Date
        
        Private birthdayFieldSpecified As Boolean
        
        Private cityField As String
        
        ''' <summary>
        ''' Example: Cost = 4.99D alone sends no Cost element. With CostSpecified = True as well,
        ''' the element goes out with 4.99.
        ''' </summary>
        Private costField As Decimal
        
        Private costFieldSpecified As Boolean
        
        Private drugNCField As String
        
        Private drugNameField As String
        
        Private firstNameField As String
        
        ''' <summary>
        ''' A free-form string. No set of allowed actions is enforced here, so any text, Nothing
        ''' included, is accepted.
        ''' </summary>
        Private itemActionField As String
        
        Private itemNumberField As String
        
        Private lastNameField As String
        
        ''' <summary>
        ''' MSRP, Cost and PatientPrice are independent. Nothing checks their relative sizes or that
        ''' they are positive.
        ''' </summary>
        Private mSRPField As Decimal
        
        Private mSRPFieldSpecified As Boolean
        
        Private patientNumberField As String
        
        Private patientPriceField As Decimal
        
        Private patientPriceFieldSpecified As Boolean
        
        ''' <summary>
        ''' PromptHipaa and SafetyCaps follow the same rule as Taxable. A False value is sent only
        ''' when its Specified flag is True, and otherwise the element is absent.
        ''' </summary>
        Private promptHipaaField As Boolean
        
        Private promptHipaaFieldSpecified As Boolean
        
        Private safetyCapsField As Boolean
        
        Private safetyCapsFieldSpecified As Boolean
        
        Private stateField As String
        
        Private storeField As String
        
        Private taxableField As Boolean
        
        Private taxableFieldSpecified As Boolean
        
        ''' <summary>
        ''' A String like SendCust.sZip, so leading zeros are kept.
        ''' </summary>
        Private zipCodeField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Address1() As String
            Get
                Return Me.address1Field
            End Get
            Set
                Me.address1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Address2() As String
            Get
                Return Me.address2Field
            End Get
            Set
                Me.address2Field = value
            End Set
        End Property
        
        Public Property Birthday() As Date
            Get
                Return Me.birthdayField
            End Get
            Set
                Me.birthdayField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property BirthdaySpecified() As Boolean
            Get
                Return Me.birthdayFieldSpecified
            End Get
            Set
                Me.birthdayFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        Public Property Cost() As Decimal
            Get
                Return Me.costField
            End Get
            Set
                Me.costField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CostSpecified() As Boolean
            Get
                Return Me.costFieldSpecified
            End Get
            Set
                Me.costFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DrugNC() As String
            Get
                Return Me.drugNCField
            End Get
            Set
                Me.drugNCField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DrugName() As String
            Get
                Return Me.drugNameField
            End Get
            Set
                Me.drugNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property FirstName() As String
            Get
                Return Me.firstNameField
            End Get
            Set
                Me.firstNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItemAction() As String
            Get
                Return Me.itemActionField
            End Get
            Set
                Me.itemActionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItemNumber() As String
            Get
                Return Me.itemNumberField
            End Get
            Set
                Me.itemNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LastName() As String
            Get
                Return Me.lastNameField
            End Get
            Set
                Me.lastNameField = value
            End Set
        End Property
        
        Public Property MSRP() As Decimal
            Get
                Return Me.mSRPField
            End Get
            Set
                Me.mSRPField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MSRPSpecified() As Boolean
            Get
                Return Me.mSRPFieldSpecified
            End Get
            Set
                Me.mSRPFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PatientNumber() As String
            Get
                Return Me.patientNumberField
            End Get
            Set
                Me.patientNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Decimal keeps up to 28 to 29 significant digits. A value the service cannot represent is
        ''' not caught here.
        ''' </summary>
        Public Property PatientPrice() As Decimal
            Get
                Return Me.patientPriceField
            End Get
            Set
                Me.patientPriceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PatientPriceSpecified() As Boolean
            Get
                Return Me.patientPriceFieldSpecified
            End Get
            Set
                Me.patientPriceFieldSpecified = value
            End Set
        End Property
        
        Public Property PromptHipaa() As Boolean
            Get
                Return Me.promptHipaaField
            End Get
            Set
                Me.promptHipaaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PromptHipaaSpecified() As Boolean
            Get
                Return Me.promptHipaaFieldSpecified
            End Get
            Set
                Me.promptHipaaFieldSpecified = value
            End Set
        End Property
        
        Public Property SafetyCaps() As Boolean
            Get
                Return Me.safetyCapsField
            End Get
            Set
                Me.safetyCapsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SafetyCapsSpecified() As Boolean
            Get
                Return Me.safetyCapsFieldSpecified
            End Get
            Set
                Me.safetyCapsFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Store() As String
            Get
                Return Me.storeField
            End Get
            Set
                Me.storeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Taxable = False with TaxableSpecified True sends an explicit false. With the flag False,
        ''' no Taxable element is sent at all.
        ''' </summary>
        Public Property Taxable() As Boolean
            Get
                Return Me.taxableField
            End Get
            Set
                Me.taxableField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TaxableSpecified() As Boolean
            Get
                Return Me.taxableFieldSpecified
            End Get
            Set
                Me.taxableFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to a charge: charge type, amount, master account and row ID beside a status and
    ''' message. sAmount is a String, so callers do any conversion to a number. Parse with
    ''' CultureInfo.InvariantCulture, because a culture whose decimal separator is a comma reads
    ''' 1.50 differently.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister2")>  _
    Public Class SendCharge_Response
        
        ''' <summary>
        ''' Paired with oTypeFieldSpecified like the value-type members. A reply without oType
        ''' leaves this at its default and the flag False.
        ''' </summary>
        Private oTypeField As ChargeType
        
        Private oTypeFieldSpecified As Boolean
        
        Private sAmountField As String
        
        Private sMasterAccountField As String
        
        Private sMessageField As String
        
        Private sRowIDField As String
        
        ''' <summary>
        ''' Text with no fixed set of values enforced here. Callers decide which strings mean
        ''' success.
        ''' </summary>
        Private sStatusField As String
        
        Public Property oType() As ChargeType
            Get
                Return Me.oTypeField
            End Get
            Set
                Me.oTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property oTypeSpecified() As Boolean
            Get
                Return Me.oTypeFieldSpecified
            End Get
            Set
                Me.oTypeFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sAmount() As String
            Get
                Return Me.sAmountField
            End Get
            Set
                Me.sAmountField = value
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
    
    ''' <summary>
    ''' Charge or payment request. numBalance is Decimal while sAmount is a String. The class does
    ''' not convert between them or check that they agree, so both must be filled consistently by
    ''' the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister2")>  _
    Public Class SendCharge
        
        ''' <summary>
        ''' Defaults to Date.MinValue. Set dPayDateSpecified to True, or no payment date is sent.
        ''' </summary>
        Private dPayDateField As Date
        
        Private dPayDateFieldSpecified As Boolean
        
        Private numBalanceField As Decimal
        
        Private numBalanceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Sub-account strings. Nothing until assigned, and written as a nil element if still
        ''' Nothing at send time.
        ''' </summary>
        Private oSubAccountsField() As String
        
        Private oTypeField As ChargeType
        
        Private oTypeFieldSpecified As Boolean
        
        Private sAmountField As String
        
        Private sMasterAccountField As String
        
        Private sPayDescriptionField As String
        
        Private sRowIDField As String
        
        Public Property dPayDate() As Date
            Get
                Return Me.dPayDateField
            End Get
            Set
                Me.dPayDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property dPayDateSpecified() As Boolean
            Get
                Return Me.dPayDateFieldSpecified
            End Get
            Set
                Me.dPayDateFieldSpecified = value
            End Set
        End Property
        
        Public Property numBalance() As Decimal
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
        
        ''' <summary>
        ''' XmlArrayItem puts each entry into the arrays namespace given there, as string elements,
        ''' the layout a data-contract service uses for a string list. Example: {"A1","B2"} becomes
        ''' an oSubAccounts element holding two string children in that order. Changing the
        ''' namespace changes the item elements on the wire.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
         System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")>  _
        Public Property oSubAccounts() As String()
            Get
                Return Me.oSubAccountsField
            End Get
            Set
                Me.oSubAccountsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent only when oTypeSpecified is True, the same rule SendCharge_Response follows on the
        ''' reply side.
        ''' </summary>
        Public Property oType() As ChargeType
            Get
                Return Me.oTypeField
            End Get
            Set
                Me.oTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property oTypeSpecified() As Boolean
            Get
                Return Me.oTypeFieldSpecified
            End Get
            Set
                Me.oTypeFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sAmount() As String
            Get
                Return Me.sAmountField
            End Get
            Set
                Me.sAmountField = value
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
        Public Property sPayDescription() As String
            Get
                Return Me.sPayDescriptionField
            End Get
            Set
                Me.sPayDescriptionField = value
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
    End Class
    
    ''' <summary>
    ''' Reply returned for an Rx submission. It carries a date, the Double amount numPatientResp,
    ''' string identifiers, a status and a message. Like the other replies, value-type members must
    ''' be checked through their Specified flags, and strings may be Nothing when the service sent
    ''' nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister2")>  _
    Public Class SendRx_Response
        
        ''' <summary>
        ''' Defaults to Date.MinValue when the reply has no dDate element. dDateSpecified tells the
        ''' two cases apart.
        ''' </summary>
        Private dDateField As Date
        
        Private dDateFieldSpecified As Boolean
        
        ''' <summary>
        ''' Double again, as in SendCust. Convert with CDec before mixing it with the Decimal prices
        ''' of POSRequest. Example: CDec(12.34R) gives 12.34D, because the Double-to-Decimal
        ''' conversion rounds to 15 significant digits.
        ''' </summary>
        Private numPatientRespField As Double
        
        Private numPatientRespFieldSpecified As Boolean
        
        Private sAccountField As String
        
        Private sLookupCodeField As String
        
        Private sMasterAccountField As String
        
        Private sMessageField As String
        
        ''' <summary>
        ''' Text even when it holds digits, so "01" and "1" stay distinct values. Callers parse it
        ''' if they need a number.
        ''' </summary>
        Private sRefillField As String
        
        Private sRowIDField As String
        
        Private sRxField As String
        
        Private sStatusField As String
        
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
        Public Property sMessage() As String
            Get
                Return Me.sMessageField
            End Get
            Set
                Me.sMessageField = value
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
        
        ''' <summary>
        ''' The status as raw text. As with the other status strings, nothing here constrains the
        ''' values, and a nil element yields Nothing.
        ''' </summary>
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
    
End Namespace
