' Defines the XML message shapes a web-service client sends and receives: customer records,
' point-of-sale requests, charges and their replies, poll results that carry nested signatures,
' and prescription replies. Each class is a plain property bag that XmlSerializer reads and
' writes, with every element placed in the data-contract namespace named by its XmlTypeAttribute.
' Value-typed members are paired with an XmlIgnore'd Boolean ending in Specified, which decides
' whether the element is written and records whether it was read. String members use IsNullable,
' so Nothing travels as an explicit nil element. The classes share no state and need no call
' order; Poll_Response holds an array of Signature.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AuditorWSold

    ''' <summary>
    ''' Customer record exchanged with the service. Serializable lets field-based runtime
    ''' serializers copy every field, including the Specified flags. DebuggerStepThrough makes the
    ''' debugger step over these accessors, and DesignerCategory code keeps the class out of the
    ''' component designer. Properties are declared in alphabetical order, and XmlSerializer writes
    ''' elements in declaration order, so moving a property changes the element sequence on the
    ''' wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister")>  _
    Public Class SendCust

        ''' <summary>
        ''' Defaults to False, so a real False and an absent element look the same unless the
        ''' matching Specified flag is also checked.
        ''' </summary>
        Private blnAccountActiveField As Boolean

        ''' <summary>
        ''' Stays False until a caller sets blnAccountActiveSpecified, or until XmlSerializer finds
        ''' a blnAccountActive element while reading.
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
        ''' Date defaults to Date.MinValue, so without dDOBFieldSpecified an unset birth date cannot
        ''' be told apart from that minimum value.
        ''' </summary>
        Private dDOBField As Date

        Private dDOBFieldSpecified As Boolean

        ''' <summary>
        ''' Double, so balances are binary floating point; for example 0.1 plus 0.2 held here is
        ''' 0.30000000000000004, unlike the Decimal amounts in POSRequest and SendCharge.
        ''' </summary>
        Private numARBalanceField As Double

        Private numARBalanceFieldSpecified As Boolean

        Private numCreditLimitField As Double

        Private numCreditLimitFieldSpecified As Boolean

        ''' <summary>
        ''' Reference-typed fields start as Nothing and have no Specified companion; on their
        ''' properties, IsNullable governs how a missing value appears in XML.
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

        Private sRowIDField As String

        Private sStateField As String

        Private sZipField As String

        ''' <summary>
        ''' Written only when blnAccountActiveSpecified is True. For example, setting this to True
        ''' on a new object with no other change yields no element, so the receiver sees the field
        ''' as absent.
        ''' </summary>
        Public Property blnAccountActive() As Boolean
            Get
                Return Me.blnAccountActiveField
            End Get
            Set
                Me.blnAccountActiveField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer matches the
        ''' member-name-plus-Specified pattern, consults the flag before writing blnAccountActive,
        ''' and sets it to True when that element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blnAccountActiveSpecified() As Boolean
            Get
                Return Me.blnAccountActiveFieldSpecified
            End Get
            Set
                Me.blnAccountActiveFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Gated by blnChargeAccountSpecified in the same way; a False value is sent only if the
        ''' flag is set explicitly.
        ''' </summary>
        Public Property blnChargeAccount() As Boolean
            Get
                Return Me.blnChargeAccountField
            End Get
            Set
                Me.blnChargeAccountField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property blnChargeAccountSpecified() As Boolean
            Get
                Return Me.blnChargeAccountFieldSpecified
            End Get
            Set
                Me.blnChargeAccountFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' Follows the same value-plus-flag rule; the property name is used as the element name
        ''' exactly as written.
        ''' </summary>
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

        ''' <summary>
        ''' Sent only when blnHIPAASpecified is True; after deserializing, check that flag before
        ''' trusting a False here.
        ''' </summary>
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
        ''' Same gating: blnTaxExempt is omitted unless blnTaxExemptSpecified is True, whatever its
        ''' value.
        ''' </summary>
        Public Property blnTaxExempt() As Boolean
            Get
                Return Me.blnTaxExemptField
            End Get
            Set
                Me.blnTaxExemptField = value
            End Set
        End Property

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
        ''' Written as an xs:dateTime element only when dDOBSpecified is True; reading a dDOB
        ''' element sets both this value and the flag.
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
        ''' Written in XmlConvert's invariant format, so the decimal point is always a dot
        ''' regardless of the machine's culture, and only when numARBalanceSpecified is True.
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
        ''' No rule in this class ties this to numARBalance, so a balance above the limit is
        ''' accepted; each of the two is gated by its own Specified flag.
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
        ''' IsNullable:=True writes Nothing as an element marked xsi:nil, instead of leaving it out,
        ''' and reads a nil element back as Nothing. An empty string writes an empty element without
        ''' nil, so Nothing and an empty string stay distinct.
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
        ''' Same nullable-string handling. The same name appears on SendCharge, SendCharge_Response
        ''' and SendRx_Response, but nothing in these classes links those values.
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

        ''' <summary>
        ''' Free text, with no length or content check in this class; any limit must come from the
        ''' receiving side.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sPatientNotes() As String
            Get
                Return Me.sPatientNotesField
            End Get
            Set
                Me.sPatientNotesField = value
            End Set
        End Property

        ''' <summary>
        ''' Phone numbers are kept as strings with no format validation, so separators and leading
        ''' zeros survive unchanged.
        ''' </summary>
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

        ''' <summary>
        ''' Kept as an opaque string; this class checks neither format nor uniqueness.
        ''' </summary>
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
        ''' A string rather than a number, so leading zeros and extended formats are preserved
        ''' exactly as given.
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
    ''' One signature entry, used in this file only as the element type of Poll_Response.Signatures.
    ''' It carries the same attribute set and namespace as the other message classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister")>  _
    Public Class Signature

        ''' <summary>
        ''' Same element name as Poll_Response.Relationship, but held separately; nothing copies one
        ''' into the other.
        ''' </summary>
        Private relationshipField As String

        ''' <summary>
        ''' Image content travels as a plain string; this class neither encodes, decodes nor checks
        ''' it.
        ''' </summary>
        Private sigImageField As String

        Private sigReasonField As String

        ''' <summary>
        ''' Defaults to Date.MinValue until a value is assigned or read.
        ''' </summary>
        Private timeField As Date

        ''' <summary>
        ''' Each Signature in an array has its own flag, so some entries in one response can carry a
        ''' time while others do not.
        ''' </summary>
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
        ''' Written only when TimeSpecified is True. A Signature built with just Time assigned loses
        ''' its timestamp in the XML.
        ''' </summary>
        Public Property Time() As Date
            Get
                Return Me.timeField
            End Get
            Set
                Me.timeField = value
            End Set
        End Property

        ''' <summary>
        ''' Set to True by XmlSerializer when a Time element is present on read; check it before
        ''' treating Time as meaningful.
        ''' </summary>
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
    ''' Result of a poll, combining one item's lookup code and status with register, sale-time,
    ''' counseling and signature data. Every member is optional on the wire, through either a
    ''' Specified flag or a nullable element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister")>  _
    Public Class Poll_Response

        ''' <summary>
        ''' Defaults to False; counselingFieldSpecified distinguishes an explicit False from a
        ''' response that left the element out.
        ''' </summary>
        Private counselingField As Boolean

        Private counselingFieldSpecified As Boolean

        Private eZCapField As Boolean

        Private eZCapFieldSpecified As Boolean

        Private itemLookupCodeField As String

        Private itemStatusField As String

        Private messageField As String

        Private registerIDField As String

        Private relationshipField As String

        Private saleTimeField As Date

        Private saleTimeFieldSpecified As Boolean

        ''' <summary>
        ''' An array rather than a list. XmlSerializer builds a new array on read, and a zero-length
        ''' array produces different XML from Nothing.
        ''' </summary>
        Private signaturesField() As Signature

        Private statusField As String

        ''' <summary>
        ''' Sent and trusted only together with CounselingSpecified.
        ''' </summary>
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

        ''' <summary>
        ''' Independent of SendCust.blnEZCap; nothing here copies or compares the two.
        ''' </summary>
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

        ''' <summary>
        ''' Nullable string; a nil element on read leaves this as Nothing rather than an empty
        ''' string.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ItemLookupCode() As String
            Get
                Return Me.itemLookupCodeField
            End Get
            Set
                Me.itemLookupCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' Item-level status, kept separate from the overall Status below; both are free strings
        ''' with no fixed set of values here.
        ''' </summary>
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

        ''' <summary>
        ''' Register identifier carried as text, with no format check.
        ''' </summary>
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

        ''' <summary>
        ''' Written only when SaleTimeSpecified is True; on read, an absent element leaves this at
        ''' Date.MinValue and the flag False.
        ''' </summary>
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
        ''' XmlArrayAttribute wraps the entries in a Signatures element, with one Signature child
        ''' per item. With IsNullable:=True, Nothing writes the wrapper as nil, while an empty array
        ''' writes an empty wrapper. For example, two entries give a wrapper with two children, each
        ''' holding a Time only if that entry's TimeSpecified is True.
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

        ''' <summary>
        ''' Overall status of the poll as text; this class does not interpret it or relate it to
        ''' ItemStatus or Message.
        ''' </summary>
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
    ''' Item and patient data for one point-of-sale action. Money members are Decimal, so a value
    ''' such as 19.99 round-trips exactly, and each carries its own Specified flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister")>  _
    Public Class POSRequest

        Private address1Field As String

        Private address2Field As String

        ''' <summary>
        ''' Date.MinValue until set; birthdayFieldSpecified decides whether it is sent at all.
        ''' </summary>
        Private birthdayField As Date

        Private birthdayFieldSpecified As Boolean

        Private cityField As String

        ''' <summary>
        ''' Cost, MSRP and PatientPrice are not related by any rule in this class; for example, a
        ''' PatientPrice above MSRP is accepted as is.
        ''' </summary>
        Private costField As Decimal

        Private costFieldSpecified As Boolean

        ''' <summary>
        ''' A separate string from DrugName; neither is checked against the other.
        ''' </summary>
        Private drugNCField As String

        Private drugNameField As String

        Private firstNameField As String

        ''' <summary>
        ''' A free string; the allowed actions are not restricted here.
        ''' </summary>
        Private itemActionField As String

        Private itemNumberField As String

        Private lastNameField As String

        Private mSRPField As Decimal

        Private mSRPFieldSpecified As Boolean

        Private patientNumberField As String

        Private patientPriceField As Decimal

        Private patientPriceFieldSpecified As Boolean

        ''' <summary>
        ''' Defaults to False; without promptHipaaFieldSpecified set, the receiver gets no
        ''' PromptHipaa element at all.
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
        ''' Zip codes stay strings, so leading zeros are not lost the way they would be in a numeric
        ''' type.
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

        ''' <summary>
        ''' XmlConvert writes Decimal in invariant form and keeps its scale, so 12.50 is sent as
        ''' 12.50 regardless of machine culture, but only when CostSpecified is True.
        ''' </summary>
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

        ''' <summary>
        ''' XmlSerializer names the element after the property, MSRP, not after the backing field
        ''' mSRPField.
        ''' </summary>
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
        ''' Gated by PatientPriceSpecified. A price of zero is sent only if that flag is set;
        ''' otherwise it is indistinguishable from no price.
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

        ''' <summary>
        ''' Sent only alongside SafetyCapsSpecified, like every other Boolean here.
        ''' </summary>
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

        ''' <summary>
        ''' Store identifier as text; nothing here checks it against a known set.
        ''' </summary>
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
        ''' Defaults to False; set TaxableSpecified to True to send an explicit False rather than
        ''' omitting the element.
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
    ''' Reply to a charge. It echoes the charge type, amount, master account and row id alongside a
    ''' status and message, and uses the same optional-element rules as the request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister")>  _
    Public Class SendCharge_Response

        ''' <summary>
        ''' Has its own Specified flag. If the reply omits oType, oTypeSpecified stays False and
        ''' oType keeps its type's default value.
        ''' </summary>
        Private oTypeField As ChargeType

        Private oTypeFieldSpecified As Boolean

        ''' <summary>
        ''' Amount carried as text, unlike numBalance on SendCharge. Any arithmetic needs a parse
        ''' first, which can fail on non-numeric text or on culture-specific separators.
        ''' </summary>
        Private sAmountField As String

        Private sMasterAccountField As String

        Private sMessageField As String

        Private sRowIDField As String

        Private sStatusField As String

        ''' <summary>
        ''' Uses the same ChargeType as SendCharge.oType, so a request value can be compared
        ''' directly with the echoed reply value.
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
        Public Property sMessage() As String
            Get
                Return Me.sMessageField
            End Get
            Set
                Me.sMessageField = value
            End Set
        End Property

        ''' <summary>
        ''' Row id as returned by the service; this class does not match it against the SendCharge
        ''' that was sent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property sRowID() As String
            Get
                Return Me.sRowIDField
            End Get
            Set
                Me.sRowIDField = value
            End Set
        End Property

        ''' <summary>
        ''' Status text of the charge; callers must interpret it, since no values are defined here.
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

    ''' <summary>
    ''' Charge request. It holds an amount string, a Decimal balance, a pay date, a ChargeType, and
    ''' a list of sub-account strings tied to one master account.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister")>  _
    Public Class SendCharge

        ''' <summary>
        ''' Date.MinValue until set; only sent when dPayDateFieldSpecified is True.
        ''' </summary>
        Private dPayDateField As Date

        Private dPayDateFieldSpecified As Boolean

        Private numBalanceField As Decimal

        Private numBalanceFieldSpecified As Boolean

        ''' <summary>
        ''' String array of sub-accounts. Nothing and an empty array serialize differently, as nil
        ''' versus an empty wrapper.
        ''' </summary>
        Private oSubAccountsField() As String

        Private oTypeField As ChargeType

        Private oTypeFieldSpecified As Boolean

        Private sAmountField As String

        Private sMasterAccountField As String

        Private sPayDescriptionField As String

        Private sRowIDField As String

        ''' <summary>
        ''' Written only when dPayDateSpecified is True.
        ''' </summary>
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

        ''' <summary>
        ''' Decimal, so balances keep exact cents; sent only when numBalanceSpecified is True.
        ''' </summary>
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
        ''' The XmlArrayItemAttribute namespace puts each string item in the serialization-arrays
        ''' namespace that a data-contract string array uses; by default each item element is named
        ''' string. For example, two values A1 and B2 write an oSubAccounts wrapper with two string
        ''' children.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)>  _
        <System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")>  _
        Public Property oSubAccounts() As String()
            Get
                Return Me.oSubAccountsField
            End Get
            Set
                Me.oSubAccountsField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized only when oTypeSpecified is True; if the flag is left False, the receiver
        ''' gets no charge type.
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

        ''' <summary>
        ''' Sent as text. The receiver parses it, so its format must match what that side expects;
        ''' no check is made here.
        ''' </summary>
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

        ''' <summary>
        ''' Free-text description of the payment, nullable like the other strings.
        ''' </summary>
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
    ''' Reply to a prescription submission. It carries the account, lookup code, refill and row
    ''' identifiers with a patient responsibility amount, a date, and a status and message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/CashRegister")>  _
    Public Class SendRx_Response

        Private dDateField As Date

        Private dDateFieldSpecified As Boolean

        ''' <summary>
        ''' Double rather than Decimal, so amounts are binary floating point and may not hold cents
        ''' exactly.
        ''' </summary>
        Private numPatientRespField As Double

        Private numPatientRespFieldSpecified As Boolean

        Private sAccountField As String

        Private sLookupCodeField As String

        Private sMasterAccountField As String

        Private sMessageField As String

        ''' <summary>
        ''' Refill value carried as a string, with no numeric parsing in this class.
        ''' </summary>
        Private sRefillField As String

        Private sRowIDField As String

        Private sRxField As String

        Private sStatusField As String

        ''' <summary>
        ''' Written and trusted only with dDateSpecified; an absent element leaves Date.MinValue.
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
        ''' Gated by numPatientRespSpecified. An unflagged zero cannot be told apart from a missing
        ''' amount.
        ''' </summary>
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

        ''' <summary>
        ''' Lookup code for the item; nullable, so a nil element reads back as Nothing.
        ''' </summary>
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

        ''' <summary>
        ''' Prescription identifier as text; no format check is made here.
        ''' </summary>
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
        ''' Status text for the reply; as in the other responses, no set of values is defined or
        ''' enforced in this class.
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
