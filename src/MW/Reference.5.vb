' Defines the SOAP message shapes for six keyed-card gateway operations: an EBT balance check, an
' EBT cash-benefit sale, a food-stamp sale, a food-stamp refund, a forced authorization and a
' level-2 sale. Message-contract wrapper classes hold a single Body field. Data-contract body
' classes turn their public fields into child elements, in ascending Order. A caller fills a
' request body, either through its full constructor or field by field after the empty one, and
' places it in a wrapper. WCF then writes it unwrapped into the SOAP body under the operation's
' element name. Responses come back the same way, with the gateway's result object in the response
' body's single field. No class here checks, trims or formats a value: each request field goes out
' as the string it holds, and a field left Nothing is left out of the message.
Option Strict On
Option Explicit On


Namespace MW
    
    ''' <summary>
    ''' Request body for the balance check. It carries the same leading fields as the other request
    ''' bodies, then card fields and strBasisType, but no amount. The XML element that wraps these
    ''' fields takes its name from the message-contract member that holds the body, not from this
    ''' class name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTBalanceCheckRequestBody
        
        ''' <summary>
        ''' The element name on the wire is the field name exactly, because no DataMember Name is
        ''' given, so renaming a field changes the XML the gateway receives. EmitDefaultValue false
        ''' means a field left Nothing is omitted from the message rather than sent as a nil
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        ''' <summary>
        ''' strName, strSiteId, strKey and strOrderNumber take Order 0 to 3 in every request body in
        ''' this file, so code that fills them can be shared across operations.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        ''' <summary>
        ''' Order values here run without gaps from 0 to 8, so the element sequence matches the
        ''' field sequence. Inserting a member means renumbering the later Order values, because
        ''' DataContractSerializer sorts by Order and only falls back to alphabetical order on ties.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' strPAN, strExpDate, strPINBlock and strKeySerialNumber appear in this same relative
        ''' order in the cash-benefit sale, food-stamp sale and refund bodies. There they sit one
        ''' Order higher (5 to 8), because strAmount takes Order 4.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strPAN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strExpDate As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strPINBlock As String
        
        ''' <summary>
        ''' The class links strKeySerialNumber to strPINBlock in no way; either can be set and sent
        ''' without the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strKeySerialNumber As String
        
        ''' <summary>
        ''' strBasisType appears only in this body. It is the last element sent, at Order 8.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strBasisType As String
        
        ''' <summary>
        ''' Leaves every field Nothing, so a body sent straight after this constructor carries no
        ''' child elements at all; callers set the fields they need afterwards.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameters follow the Order values of the fields, and all are String. Swapping two
        ''' arguments, say the expiry date and strPAN, still compiles but sends each value under the
        ''' other's element name. Values are stored as given, with no validation.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strPAN As String, ByVal strExpDate As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strBasisType As String)
            MyBase.New
            ' Me is required because each parameter has the same name as its field. Without it,
            ' the assignment would copy the parameter onto itself and leave the field Nothing.
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strPAN = strPAN
            Me.strExpDate = strExpDate
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strBasisType = strBasisType
        End Sub
    End Class
    
    ''' <summary>
    ''' IsWrapped false means this class adds no XML element of its own. Its single body member is
    ''' read directly from the SOAP body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTBalanceCheckResponse
        
        ''' <summary>
        ''' The Name and Namespace here, not the class or field name, decide which SOAP body element
        ''' is read into Body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedEBTBalanceCheckResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedEBTBalanceCheckResponseBody
        
        ''' <summary>
        ''' Leaves Body Nothing until it is assigned, either by deserialization or by the caller.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedEBTBalanceCheckResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The one result field is of type RetailEBTStatusInfo1. The cash-benefit sale, food-stamp sale
    ''' and food-stamp refund response bodies use the same type, so result handling can be shared
    ''' across those four operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTBalanceCheckResponseBody
        
        ''' <summary>
        ''' DataMember IsRequired defaults to false, so if the response lacks this element the field
        ''' stays Nothing. Callers must check it before reading its members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueKeyedEBTBalanceCheckResult As RetailEBTStatusInfo1
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueKeyedEBTBalanceCheckResult As RetailEBTStatusInfo1)
            MyBase.New
            Me.IssueKeyedEBTBalanceCheckResult = IssueKeyedEBTBalanceCheckResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the cash-benefit sale. Whatever Body holds is written as the
    ''' IssueKeyedEBTCashBenefitSale element, with no extra wrapping around it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTCashBenefitSaleRequest
        
        ''' <summary>
        ''' Order 0 on the sole body member fixes its position. The Name given here is the element
        ''' the gateway receives, whatever the Body class is called.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedEBTCashBenefitSale", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedEBTCashBenefitSaleRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedEBTCashBenefitSaleRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The widest EBT request body, with 13 fields at Order 0 to 12. Of the bodies in this file,
    ''' only this one carries strCashbackInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTCashBenefitSaleRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' The amount is a String, so its format (decimal places, separators) is whatever the
        ''' caller produced. No numeric type or culture conversion happens before it is serialized.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strPAN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strExpDate As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strKeySerialNumber As String
        
        ''' <summary>
        ''' strCardHolder follows the card fields at Order 9 here, as in the food-stamp refund and
        ''' sale bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strCardHolder As String
        
        ''' <summary>
        ''' strSurchargeDetail is an opaque string to this class. Its content is passed through
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strSurchargeDetail As String
        
        ''' <summary>
        ''' Worked example: with strCashbackInfo left Nothing, the elements run from Order 0 to 10
        ''' and then jump straight to strAllowDuplicates. The gateway receives 12 children instead
        ''' of 13, and the others keep their order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strCashbackInfo As String
        
        ''' <summary>
        ''' Typed as String, not Boolean, so the gateway receives the literal text the caller
        ''' passes. With Nothing, the element is left out.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strAllowDuplicates As String
        
        ''' <summary>
        ''' Leaves all 13 fields Nothing; only the fields set afterwards are sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Thirteen String parameters, in the same order as the fields' Order values.
        ''' strCashbackInfo comes twelfth and strAllowDuplicates last, so calls ported from the
        ''' food-stamp sale constructor need an extra argument before the final one.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strPAN As String, ByVal strExpDate As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strCardHolder As String, ByVal strSurchargeDetail As String, ByVal strCashbackInfo As String, ByVal strAllowDuplicates As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strPAN = strPAN
            Me.strExpDate = strExpDate
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strCardHolder = strCardHolder
            Me.strSurchargeDetail = strSurchargeDetail
            Me.strCashbackInfo = strCashbackInfo
            Me.strAllowDuplicates = strAllowDuplicates
        End Sub
    End Class
    
    ''' <summary>
    ''' Response wrapper for the cash-benefit sale. Its single body member is read from the
    ''' IssueKeyedEBTCashBenefitSaleResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTCashBenefitSaleResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedEBTCashBenefitSaleResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedEBTCashBenefitSaleResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedEBTCashBenefitSaleResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the result of the cash-benefit sale. It stays Nothing if the response omits the result
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTCashBenefitSaleResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueKeyedEBTCashBenefitSaleResult As RetailEBTStatusInfo1
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueKeyedEBTCashBenefitSaleResult As RetailEBTStatusInfo1)
            MyBase.New
            Me.IssueKeyedEBTCashBenefitSaleResult = IssueKeyedEBTCashBenefitSaleResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the food-stamp refund. Its body is written as the
    ''' IssueKeyedEBTFoodStampRefund element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTFoodStampRefundRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedEBTFoodStampRefund", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedEBTFoodStampRefundRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedEBTFoodStampRefundRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The first 11 fields match the cash-benefit sale body, with identical Order numbers 0 to 10.
    ''' This body has neither strCashbackInfo nor strAllowDuplicates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTFoodStampRefundRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' Sent as the caller's string with no sign handling, so nothing here marks the amount as a
        ''' refund beyond the operation it is sent under.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strPAN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strExpDate As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strKeySerialNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strCardHolder As String
        
        ''' <summary>
        ''' strSurchargeDetail is the last element of this body, at Order 10.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strSurchargeDetail As String
        
        ''' <summary>
        ''' Leaves all 11 fields Nothing, so a refund sent without setting them carries only an
        ''' empty body element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Eleven String parameters that mirror the first eleven of the cash-benefit sale
        ''' constructor, which makes the two easy to mix up when editing calls.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strPAN As String, ByVal strExpDate As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strCardHolder As String, ByVal strSurchargeDetail As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strPAN = strPAN
            Me.strExpDate = strExpDate
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strCardHolder = strCardHolder
            Me.strSurchargeDetail = strSurchargeDetail
        End Sub
    End Class
    
    ''' <summary>
    ''' Response wrapper for the food-stamp refund. It is read from the
    ''' IssueKeyedEBTFoodStampRefundResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTFoodStampRefundResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedEBTFoodStampRefundResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedEBTFoodStampRefundResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedEBTFoodStampRefundResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTFoodStampRefundResponseBody
        
        ''' <summary>
        ''' Same result type as the other EBT responses. It is left Nothing when the element is
        ''' absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueKeyedEBTFoodStampRefundResult As RetailEBTStatusInfo1
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueKeyedEBTFoodStampRefundResult As RetailEBTStatusInfo1)
            MyBase.New
            Me.IssueKeyedEBTFoodStampRefundResult = IssueKeyedEBTFoodStampRefundResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the food-stamp sale. Its body is written as the
    ''' IssueKeyedEBTFoodStampSale element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTFoodStampSaleRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedEBTFoodStampSale", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedEBTFoodStampSaleRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedEBTFoodStampSaleRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Matches the refund body field for field, plus strAllowDuplicates. Because there is no
    ''' strCashbackInfo, strAllowDuplicates sits at Order 11 here rather than 12 as in the
    ''' cash-benefit sale.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTFoodStampSaleRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' strAmount takes Order 4, right after strOrderNumber, as in the other EBT sale and refund
        ''' bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strPAN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strExpDate As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strKeySerialNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strSurchargeDetail As String
        
        ''' <summary>
        ''' Like the cash-benefit sale's flag, this is free text. Leaving it Nothing omits the
        ''' element, and the gateway then applies whatever default it has.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strAllowDuplicates As String
        
        ''' <summary>
        ''' Leaves every field Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Twelve String parameters. This is the refund constructor's list with strAllowDuplicates
        ''' appended last.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strPAN As String, ByVal strExpDate As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strCardHolder As String, ByVal strSurchargeDetail As String, ByVal strAllowDuplicates As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strPAN = strPAN
            Me.strExpDate = strExpDate
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strCardHolder = strCardHolder
            Me.strSurchargeDetail = strSurchargeDetail
            Me.strAllowDuplicates = strAllowDuplicates
        End Sub
    End Class
    
    ''' <summary>
    ''' Response wrapper for the food-stamp sale. It is read from the
    ''' IssueKeyedEBTFoodStampSaleResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTFoodStampSaleResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedEBTFoodStampSaleResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedEBTFoodStampSaleResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedEBTFoodStampSaleResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTFoodStampSaleResponseBody
        
        ''' <summary>
        ''' Deserialized from the response and left Nothing if the gateway sends no result element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueKeyedEBTFoodStampSaleResult As RetailEBTStatusInfo1
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueKeyedEBTFoodStampSaleResult As RetailEBTStatusInfo1)
            MyBase.New
            Me.IssueKeyedEBTFoodStampSaleResult = IssueKeyedEBTFoodStampSaleResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the forced authorization. Its body is written as the IssueKeyedForce
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedForceRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedForce", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedForceRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedForceRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Unlike the EBT bodies, this one has no strPINBlock or strKeySerialNumber. It inserts
    ''' strAuthCode before strAmount and ends with strRegisterNum and strTransactionId, for 11
    ''' fields at Order 0 to 10.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedForceRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' Because strAuthCode takes Order 4, strAmount moves to Order 5 here. Code that assumes
        ''' amount is always the fifth element would misplace it for this operation.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAuthCode As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strAmount As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strPAN As String
        
        ''' <summary>
        ''' strExpDate follows strPAN directly, and strCardHolder comes next at Order 8, since there
        ''' are no PIN fields in between.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strExpDate As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strCardHolder As String
        
        ''' <summary>
        ''' strRegisterNum and strTransactionId also close the level-2 sale body, though at Order 15
        ''' and 16 there.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strTransactionId As String
        
        ''' <summary>
        ''' Leaves every field Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' strAuthCode is the fifth parameter, before strAmount. A call adapted from another
        ''' constructor in this file must insert it there, or the amount would be sent as the
        ''' authorization code.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAuthCode As String, ByVal strAmount As String, ByVal strPAN As String, ByVal strExpDate As String, ByVal strCardHolder As String, ByVal strRegisterNum As String, ByVal strTransactionId As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAuthCode = strAuthCode
            Me.strAmount = strAmount
            Me.strPAN = strPAN
            Me.strExpDate = strExpDate
            Me.strCardHolder = strCardHolder
            Me.strRegisterNum = strRegisterNum
            Me.strTransactionId = strTransactionId
        End Sub
    End Class
    
    ''' <summary>
    ''' Response wrapper for the forced authorization. It is read from the IssueKeyedForceResponse
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedForceResponse
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedForceResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedForceResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedForceResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The result type here is RetailTransactionStatusInfo2, not the RetailEBTStatusInfo1 used by
    ''' the EBT responses. Result-handling code therefore cannot treat this response like those.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedForceResponseBody
        
        ''' <summary>
        ''' Stays Nothing if the response has no IssueKeyedForceResult element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueKeyedForceResult As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueKeyedForceResult As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueKeyedForceResult = IssueKeyedForceResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request wrapper for the level-2 sale. Its body is written as the IssueKeyedLevel2Sale
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedLevel2SaleRequest
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedLevel2Sale", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedLevel2SaleRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedLevel2SaleRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The largest body in this file, with 17 fields at Order 0 to 16. It has no PIN fields. After
    ''' strCardHolder it adds address, verification-code, customer, purchase-order and tax fields,
    ''' then strAllowDuplicates, strRegisterNum and strTransactionId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedLevel2SaleRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strPAN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strExpDate As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strCardHolder As String
        
        ''' <summary>
        ''' strAVSStreetAddress and strAVSZipCode are sent as separate elements at Order 8 and 9.
        ''' Either can be left Nothing on its own.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strAVSStreetAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strAVSZipCode As String
        
        ''' <summary>
        ''' strCVCode is serialized like every other field, as the string given; nothing here masks
        ''' or drops it after sending.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strCVCode As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strCustomerCode As String
        
        ''' <summary>
        ''' strCustomerCode and strPurchaseOrderNumber are independent optional strings at Order 11
        ''' and 12.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strPurchaseOrderNumber As String
        
        ''' <summary>
        ''' strTaxAmount is not compared with strAmount or parsed. Any consistency between the two
        ''' is left to the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public strTaxAmount As String
        
        ''' <summary>
        ''' strAllowDuplicates sits at Order 14 here, after the tax field, so its position differs
        ''' from both EBT sale bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public strAllowDuplicates As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public strRegisterNum As String
        
        ''' <summary>
        ''' strTransactionId is the final element, at Order 16.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=16)>  _
        Public strTransactionId As String
        
        ''' <summary>
        ''' Leaves all 17 fields Nothing, which suits setting only the few optional fields a sale
        ''' needs.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Worked example: passing Nothing for strPurchaseOrderNumber and strTaxAmount sends 15
        ''' elements. Order 13 follows Order 11 in the XML, while strAllowDuplicates through
        ''' strTransactionId keep their relative order.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strPAN As String, ByVal strExpDate As String, ByVal strCardHolder As String, ByVal strAVSStreetAddress As String, ByVal strAVSZipCode As String, ByVal strCVCode As String, ByVal strCustomerCode As String, ByVal strPurchaseOrderNumber As String, ByVal strTaxAmount As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strPAN = strPAN
            Me.strExpDate = strExpDate
            Me.strCardHolder = strCardHolder
            Me.strAVSStreetAddress = strAVSStreetAddress
            Me.strAVSZipCode = strAVSZipCode
            Me.strCVCode = strCVCode
            Me.strCustomerCode = strCustomerCode
            Me.strPurchaseOrderNumber = strPurchaseOrderNumber
            Me.strTaxAmount = strTaxAmount
            Me.strAllowDuplicates = strAllowDuplicates
            Me.strRegisterNum = strRegisterNum
            ' strTransactionId is the last field assigned, matching its place as the final
            ' parameter and the highest Order value.
            Me.strTransactionId = strTransactionId
        End Sub
    End Class
    
End Namespace
