' Declares the ChargeType enum and the completion-handler delegates for the AuditorWSold service
' types, with the same shapes as the AuditorWS declarations but as separate .NET types.
Option Strict On
Option Explicit On


Namespace AuditorWSold
    
    ''' <summary>
    ''' Its XmlTypeAttribute names a different XML namespace from AuditorWS.ChargeType, and Option
    ''' Strict forbids implicit conversion between the two enums. Values move across only by name or
    ''' by number (PAYMENT 0, CHARGE 1, CREDIT 2).
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.datacontract.org/2004/07/CashRegister")>  _
    Public Enum ChargeType
        
        PAYMENT
        
        CHARGE
        
        CREDIT
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub DoWorkCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' These handlers take this namespace's own argument classes, so an AuditorWS handler cannot be
    ''' attached where these are expected.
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
