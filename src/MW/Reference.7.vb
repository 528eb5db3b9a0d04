Namespace MW
    
    ''' <summary>
    ''' Outer message for the repeat sale reply. IsWrapped is false, so WCF adds no wrapper element
    ''' of its own, and the SOAP body holds only the element named on the Body member. The reply is
    ''' therefore matched by that element's name and namespace alone. DebuggerStepThrough makes the
    ''' debugger step over these members. EditorBrowsable Advanced can hide the type from
    ''' IntelliSense lists. Callers reach the outcome through Body.IssueRepeatSaleResult and must
    ''' check both levels for Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueRepeatSaleResponse
        
        ''' <summary>
        ''' The name "IssueRepeatSaleResponse" and the namespace must match the reply element
        ''' exactly. If either differs, the element is not taken as this part and Body stays
        ''' Nothing, with no type error at this point. Order 0 marks it as the only body part.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueRepeatSaleResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueRepeatSaleResponseBody
        
        ''' <summary>
        ''' Body starts as Nothing. WCF fills it when it reads a reply, and code that builds an
        ''' instance by hand must set Body itself.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body reference as it is. Passing Nothing gives a message whose body
        ''' carries no IssueRepeatSaleResponse element.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueRepeatSaleResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract for the repeat sale reply payload. The data member has no Name, so the field
    ''' name is the XML element name. Renaming IssueRepeatSaleResult would change the expected
    ''' element, and replies would then leave the field unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueRepeatSaleResponseBody
        
        ''' <summary>
        ''' EmitDefaultValue false drops a Nothing result from the XML altogether. On reading, a
        ''' missing element leaves the field Nothing, so a reply without a result is not an error at
        ''' this layer and callers must test for it. The result type here is
        ''' RetailTransactionStatusInfo2, unlike the EBT replies below.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueRepeatSaleResult As RegitExpress1.MW.RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Used when building a reply object directly. The single argument maps straight to the one
        ''' data member.
        ''' </summary>
        Public Sub New(ByVal IssueRepeatSaleResult As RegitExpress1.MW.RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueRepeatSaleResult = IssueRepeatSaleResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer request message for a swiped EBT balance check. The body element takes the operation's
    ''' own name, IssueSwipedEBTBalanceCheck. The matching reply is
    ''' IssueSwipedEBTBalanceCheckResponse, further down. Like the other messages here, it uses an
    ''' unwrapped body, so the body class below is the whole payload.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedEBTBalanceCheckRequest
        
        ''' <summary>
        ''' Whatever Body holds becomes the single request element. A Nothing Body sends a SOAP body
        ''' without it.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedEBTBalanceCheck", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedEBTBalanceCheckRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Takes a body that is already filled. Because the body's fields are public, a caller can
        ''' also assign them after construction and before the call.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedEBTBalanceCheckRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Payload for the balance check. It shares the first four fields (strName, strSiteId, strKey,
    ''' strOrderNumber) with every request body here. Unlike the sale and refund bodies it has no
    ''' amount, so the track data sits at Order 4 instead of 5. Every value is a String and is sent
    ''' exactly as given. Nothing in this class parses, trims or checks them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedEBTBalanceCheckRequestBody
        
        ''' <summary>
        ''' Order fixes the element sequence. The serializer writes members in ascending Order, and
        ''' the reader expects that sequence, so changing an Order or inserting a field must follow
        ''' the service's schema. Because EmitDefaultValue is false, any field left Nothing is left
        ''' out rather than sent as nil.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' The swiped track data goes out unchanged. No reading of its format happens here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strTrackData As String
        
        ''' <summary>
        ''' strPINBlock and strKeySerialNumber are adjacent in every EBT body in this namespace: 5
        ''' and 6 here, 6 and 7 in the sale and refund bodies. Both are opaque strings to this
        ''' class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strKeySerialNumber As String
        
        ''' <summary>
        ''' strBasisType occurs only in the balance check body and is its last element, at Order 7.
        ''' Leaving it Nothing removes the element from the request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strBasisType As String
        
        ''' <summary>
        ''' All eight fields start as Nothing. Setting only some of them sends only those elements,
        ''' in their Order sequence.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The eight arguments are positional strings of one type, so the compiler cannot catch two
        ''' swapped values. For example, a PIN block passed in the strTrackData slot would go out as
        ''' the strTrackData element. Named arguments guard against this.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strTrackData As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strBasisType As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strTrackData = strTrackData
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strBasisType = strBasisType
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer reply for the balance check. Its body element is IssueSwipedEBTBalanceCheckResponse in
    ''' the same namespace, and its payload class follows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedEBTBalanceCheckResponse
        
        ''' <summary>
        ''' If the reply element's name or namespace does not match this attribute, Body is left
        ''' Nothing. Callers must check it before reading the result.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedEBTBalanceCheckResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedEBTBalanceCheckResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedEBTBalanceCheckResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply payload for the balance check. It carries one RetailEBTStatusInfo1. The cash benefit
    ''' sale, food stamp refund and food stamp sale replies carry the same type, so one piece of
    ''' handling code can read all four EBT outcomes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedEBTBalanceCheckResponseBody
        
        ''' <summary>
        ''' Because EmitDefaultValue is false, a missing result element leaves this field Nothing.
        ''' The element name is the field name itself.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueSwipedEBTBalanceCheckResult As RegitExpress1.MW.RetailEBTStatusInfo1
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueSwipedEBTBalanceCheckResult As RegitExpress1.MW.RetailEBTStatusInfo1)
            MyBase.New
            Me.IssueSwipedEBTBalanceCheckResult = IssueSwipedEBTBalanceCheckResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer request for a swiped EBT cash benefit sale. The body element
    ''' IssueSwipedEBTCashBenefitSale matches the operation name. The reply type is
    ''' IssueSwipedEBTCashBenefitSaleResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedEBTCashBenefitSaleRequest
        
        ''' <summary>
        ''' As with the other unwrapped requests, this Body is the whole SOAP body payload. Its
        ''' element name and namespace must match the service's operation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedEBTCashBenefitSale", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedEBTCashBenefitSaleRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedEBTCashBenefitSaleRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Payload for the cash benefit sale, with twelve fields at Orders 0 to 11. strAmount is
    ''' inserted at Order 4, which shifts track data, PIN block and key serial number one place
    ''' later than in the balance check. It then adds override card holder, surcharge, cashback and
    ''' allow-duplicates fields. Of the EBT bodies here, only this one has strCashbackInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedEBTCashBenefitSaleRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' The amount is a String, so whatever text the caller formats is sent as is. This class
        ''' does no rounding, no culture conversion and no range check. Leaving it Nothing drops the
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strTrackData As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strKeySerialNumber As String
        
        ''' <summary>
        ''' strOverrideCardHolder and strSurchargeDetail hold Orders 8 and 9 in the cash sale, food
        ''' stamp refund and food stamp sale bodies alike. Code that fills these bodies can share
        ''' the same steps up to this point.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strOverrideCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strSurchargeDetail As String
        
        ''' <summary>
        ''' Cashback information sits at Order 10, before strAllowDuplicates. This differs from the
        ''' food stamp sale body, where strAllowDuplicates is itself at Order 10.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strCashbackInfo As String
        
        ''' <summary>
        ''' The last element, at Order 11. Like every field here it is text, and when Nothing it is
        ''' not written at all.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strAllowDuplicates As String
        
        ''' <summary>
        ''' Leaves all twelve fields Nothing. A caller can assign just the ones a given sale needs.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Twelve positional strings with no type difference between them. A value placed one slot
        ''' off, such as an amount given where the order number belongs, is sent under the wrong
        ''' element without any error.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strTrackData As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strOverrideCardHolder As String, ByVal strSurchargeDetail As String, ByVal strCashbackInfo As String, ByVal strAllowDuplicates As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strTrackData = strTrackData
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strOverrideCardHolder = strOverrideCardHolder
            Me.strSurchargeDetail = strSurchargeDetail
            Me.strCashbackInfo = strCashbackInfo
            Me.strAllowDuplicates = strAllowDuplicates
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer reply for the cash benefit sale. It is read from the
    ''' IssueSwipedEBTCashBenefitSaleResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedEBTCashBenefitSaleResponse
        
        ''' <summary>
        ''' A mismatch between this name or namespace and the reply leaves Body Nothing, not an
        ''' exception, at this layer.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedEBTCashBenefitSaleResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedEBTCashBenefitSaleResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedEBTCashBenefitSaleResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Cash benefit sale reply payload. It holds the shared RetailEBTStatusInfo1 result type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedEBTCashBenefitSaleResponseBody
        
        ''' <summary>
        ''' If the element is absent, the field stays Nothing, so callers check it before reading
        ''' any status from it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueSwipedEBTCashBenefitSaleResult As RegitExpress1.MW.RetailEBTStatusInfo1
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueSwipedEBTCashBenefitSaleResult As RegitExpress1.MW.RetailEBTStatusInfo1)
            MyBase.New
            Me.IssueSwipedEBTCashBenefitSaleResult = IssueSwipedEBTCashBenefitSaleResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer request for a swiped EBT food stamp refund. The body element is named
    ''' IssueSwipedEBTFoodStampRefund, and the reply is IssueSwipedEBTFoodStampRefundResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedEBTFoodStampRefundRequest
        
        ''' <summary>
        ''' This Body forms the whole request body. A Nothing value sends no refund element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedEBTFoodStampRefund", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedEBTFoodStampRefundRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedEBTFoodStampRefundRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Payload for the food stamp refund, with ten fields at Orders 0 to 9. They match the first
    ''' ten of the cash benefit sale body in both name and Order, and it ends at strSurchargeDetail.
    ''' It has neither strCashbackInfo nor strAllowDuplicates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedEBTFoodStampRefundRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' The refund amount is text sent unchanged. No sign handling or number parsing takes place
        ''' in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strTrackData As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strKeySerialNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strOverrideCardHolder As String
        
        ''' <summary>
        ''' strSurchargeDetail is the final element here, at Order 9. Omitting it, by leaving it
        ''' Nothing, removes the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strSurchargeDetail As String
        
        ''' <summary>
        ''' Starts with every field Nothing, so an unset field is never sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Ten positional strings, in the same order as the first ten arguments of the cash benefit
        ''' sale constructor. Calling code can pass the same values in the same order, but swapped
        ''' arguments are not detected.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strTrackData As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strOverrideCardHolder As String, ByVal strSurchargeDetail As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strTrackData = strTrackData
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strOverrideCardHolder = strOverrideCardHolder
            Me.strSurchargeDetail = strSurchargeDetail
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer reply for the food stamp refund. It is read from the
    ''' IssueSwipedEBTFoodStampRefundResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedEBTFoodStampRefundResponse
        
        ''' <summary>
        ''' Body stays Nothing when the reply element does not match this name and namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedEBTFoodStampRefundResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedEBTFoodStampRefundResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedEBTFoodStampRefundResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Food stamp refund reply payload, holding the shared RetailEBTStatusInfo1 result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedEBTFoodStampRefundResponseBody
        
        ''' <summary>
        ''' An absent result element leaves this field Nothing. The element name is the field name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueSwipedEBTFoodStampRefundResult As RegitExpress1.MW.RetailEBTStatusInfo1
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueSwipedEBTFoodStampRefundResult As RegitExpress1.MW.RetailEBTStatusInfo1)
            MyBase.New
            Me.IssueSwipedEBTFoodStampRefundResult = IssueSwipedEBTFoodStampRefundResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer request for a swiped EBT food stamp sale. The body element is
    ''' IssueSwipedEBTFoodStampSale, and the reply is IssueSwipedEBTFoodStampSaleResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedEBTFoodStampSaleRequest
        
        ''' <summary>
        ''' Unwrapped, so this Body alone is the request's body content.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedEBTFoodStampSale", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedEBTFoodStampSaleRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedEBTFoodStampSaleRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Payload for the food stamp sale, with eleven fields at Orders 0 to 10. It is the refund body
    ''' plus strAllowDuplicates at Order 10. It has no cashback field, which is the one member that
    ''' sets it apart from the cash benefit sale body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedEBTFoodStampSaleRequestBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' Amount as text, sent as given, with no parsing here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strTrackData As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strKeySerialNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strOverrideCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strSurchargeDetail As String
        
        ''' <summary>
        ''' strAllowDuplicates is at Order 10 here but at Order 11 in the cash benefit sale body,
        ''' because that body has cashback before it. Code that fills either body must not rely on a
        ''' shared position.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strAllowDuplicates As String
        
        ''' <summary>
        ''' All eleven fields start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Eleven positional strings whose last argument is strAllowDuplicates. Compared with the
        ''' cash benefit sale constructor, the strCashbackInfo argument is missing. So a call copied
        ''' from that constructor would shift strAllowDuplicates, the twelfth argument there, into
        ''' the wrong slot or fail to compile.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strTrackData As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strOverrideCardHolder As String, ByVal strSurchargeDetail As String, ByVal strAllowDuplicates As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strTrackData = strTrackData
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strOverrideCardHolder = strOverrideCardHolder
            Me.strSurchargeDetail = strSurchargeDetail
            Me.strAllowDuplicates = strAllowDuplicates
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer reply for the food stamp sale. It is read from the IssueSwipedEBTFoodStampSaleResponse
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedEBTFoodStampSaleResponse
        
        ''' <summary>
        ''' A name or namespace mismatch leaves Body Nothing, so callers check it before use.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedEBTFoodStampSaleResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedEBTFoodStampSaleResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedEBTFoodStampSaleResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Food stamp sale reply payload, carrying the same RetailEBTStatusInfo1 type as the other EBT
    ''' replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedEBTFoodStampSaleResponseBody
        
        ''' <summary>
        ''' Nothing when the reply has no result element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueSwipedEBTFoodStampSaleResult As RegitExpress1.MW.RetailEBTStatusInfo1
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueSwipedEBTFoodStampSaleResult As RegitExpress1.MW.RetailEBTStatusInfo1)
            MyBase.New
            Me.IssueSwipedEBTFoodStampSaleResult = IssueSwipedEBTFoodStampSaleResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer request for a swiped level 2 sale. The body element is IssueSwipedLevel2Sale, and the
    ''' reply is IssueSwipedLevel2SaleResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedLevel2SaleRequest
        
        ''' <summary>
        ''' This Body becomes the single request element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedLevel2Sale", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedLevel2SaleRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedLevel2SaleRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Payload for the level 2 sale, with thirteen fields at Orders 0 to 12. It has no PIN block or
    ''' key serial number. After the track data come customer code, purchase order number and tax
    ''' amount, then allow-duplicates, register number, transaction id and entry mode. All are
    ''' strings and are sent as given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedLevel2SaleRequestBody
        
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
        Public strTrackData As String
        
        ''' <summary>
        ''' strCustomerCode, strPurchaseOrderNumber and strTaxAmount take Orders 6 to 8, which the
        ''' EBT bodies give to PIN and key fields. The positions share no meaning across these
        ''' classes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strCustomerCode As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strPurchaseOrderNumber As String
        
        ''' <summary>
        ''' The tax amount is text like the main amount. This class neither checks it against
        ''' strAmount nor formats it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strTaxAmount As String
        
        ''' <summary>
        ''' In this body strAllowDuplicates is at Order 9, earlier than in the food stamp sale (10)
        ''' or the cash benefit sale (11). Each body keeps its own sequence.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strAllowDuplicates As String
        
        ''' <summary>
        ''' The last three members, strRegisterNum, strTransactionId and strEntryMode, occur only in
        ''' this body. Each is dropped from the XML when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strTransactionId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strEntryMode As String
        
        ''' <summary>
        ''' Leaves all thirteen fields Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Thirteen positional strings. Several neighbouring ones, such as strCustomerCode,
        ''' strPurchaseOrderNumber and strTaxAmount, can look alike, and a swap is sent without
        ''' complaint. Named arguments keep the mapping clear.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strTrackData As String, ByVal strCustomerCode As String, ByVal strPurchaseOrderNumber As String, ByVal strTaxAmount As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String, ByVal strEntryMode As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strTrackData = strTrackData
            Me.strCustomerCode = strCustomerCode
            Me.strPurchaseOrderNumber = strPurchaseOrderNumber
            Me.strTaxAmount = strTaxAmount
            Me.strAllowDuplicates = strAllowDuplicates
            Me.strRegisterNum = strRegisterNum
            Me.strTransactionId = strTransactionId
            Me.strEntryMode = strEntryMode
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer reply for the level 2 sale. It is read from the IssueSwipedLevel2SaleResponse element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedLevel2SaleResponse
        
        ''' <summary>
        ''' Body stays Nothing if the reply element's name or namespace differs from this attribute.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedLevel2SaleResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedLevel2SaleResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedLevel2SaleResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Level 2 sale reply payload. Its result type is RetailLevel2TransactionStatusInfo2, not the
    ''' RetailTransactionStatusInfo2 of the repeat sale reply. The two cannot be handled through one
    ''' field type without conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedLevel2SaleResponseBody
        
        ''' <summary>
        ''' A missing result element leaves this field Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueSwipedLevel2SaleResult As RegitExpress1.MW.RetailLevel2TransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueSwipedLevel2SaleResult As RegitExpress1.MW.RetailLevel2TransactionStatusInfo2)
            MyBase.New
            Me.IssueSwipedLevel2SaleResult = IssueSwipedLevel2SaleResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Outer request for a swiped pre-authorisation. The body element is IssueSwipedPreAuth, and
    ''' the whole payload is the IssueSwipedPreAuthRequestBody held in Body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class IssueSwipedPreAuthRequest
        
        ''' <summary>
        ''' Same unwrapped layout as the other requests. The element name and namespace must match
        ''' the service operation, or the request is not recognised.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueSwipedPreAuth", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueSwipedPreAuthRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body reference unchanged. A Nothing argument sends no pre-authorisation
        ''' element.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueSwipedPreAuthRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
End Namespace
