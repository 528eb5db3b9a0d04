Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics

Namespace MW
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueKeyedLevel2SaleResponse
        
        ''' <summary>
        ''' The contract is unwrapped, so this member's element, named IssueKeyedLevel2SaleResponse
        ''' in the TransactionRetail namespace, sits directly inside the SOAP body with no extra
        ''' wrapper element. The Name and Namespace here, not the VB class or field names, decide
        ''' which reply element WCF binds to Body. Renaming the field is harmless, but editing Name
        ''' or Namespace changes which element is matched.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedLevel2SaleResponse", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedLevel2SaleResponseBody
        
        ''' <summary>
        ''' Leaves Body as Nothing. Code that builds this message by hand must assign Body before
        ''' anything reads through it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the caller's body object by reference; since the body is a class, later changes
        ''' made through the caller's variable show through Body. Passing Nothing gives the same
        ''' state as the parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal Body As IssueKeyedLevel2SaleResponseBody)
            MyBase.New
            ' The parameter has the same name as the field and hides it. Me. is what sends the
            ' value to the field; a bare Body = Body would only assign the parameter to itself.
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueKeyedLevel2SaleResponseBody
        
        ''' <summary>
        ''' The reply's only body member, at Order 0. Its type is
        ''' RetailLevel2TransactionStatusInfo2, not the RetailTransactionStatusInfo2 that every
        ''' other response in this namespace carries, so result handling written for those responses
        ''' does not apply here as is. EmitDefaultValue false leaves a Nothing value out of outgoing
        ''' XML. A reply without this element leaves the field Nothing, so test it before reading
        ''' members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueKeyedLevel2SaleResult As RetailLevel2TransactionStatusInfo2
        
        ''' <summary>
        ''' Leaves IssueKeyedLevel2SaleResult as Nothing. That matches what a reply lacking the
        ''' result element would yield.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Takes the result object by reference, so no copy is made. Useful for building a canned
        ''' response in tests.
        ''' </summary>
        Public Sub New(ByVal IssueKeyedLevel2SaleResult As RetailLevel2TransactionStatusInfo2)
            MyBase.New
            Me.IssueKeyedLevel2SaleResult = IssueKeyedLevel2SaleResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueKeyedPreAuthRequest
        
        ''' <summary>
        ''' The wire element is named IssueKeyedPreAuth, without the Request suffix the class
        ''' carries. Because the contract is unwrapped, that element is the first child of the SOAP
        ''' body, and the service sees this name rather than the class name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedPreAuth", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedPreAuthRequestBody
        
        ''' <summary>
        ''' Body starts as Nothing. An IssueKeyedPreAuthRequest must have Body set before it is
        ''' sent, or the body element is missing from the outgoing message.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps an already filled body object. It is the usual way to pair a body built with the
        ''' field constructor below with its message.
        ''' </summary>
        Public Sub New(ByVal Body As IssueKeyedPreAuthRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueKeyedPreAuthRequestBody
        
        ''' <summary>
        ''' Order values 0 to 13 fix the sequence of child elements under IssueKeyedPreAuth, and
        ''' DataContractSerializer writes members in ascending Order. Renumbering or reordering
        ''' these attributes changes the XML the service receives even when the VB fields look the
        ''' same. EmitDefaultValue false on every member means any field left Nothing is omitted
        ''' from the XML rather than sent as a nil element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        ''' <summary>
        ''' strSiteId, strName and strKey occupy Orders 0 to 2 here and in every other request body
        ''' in this namespace. Code that fills these three can therefore be shared across all the
        ''' request bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        ''' <summary>
        ''' A Nothing order number is dropped from the XML entirely. An empty string is not the
        ''' default value, so it is still written, as an empty element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' The amount travels as text. Nothing in this class parses, rounds or checks it, so the
        ''' caller's formatting goes to the service unchanged: the string 12.50 is written as 12.50
        ''' and 12.5 as 12.5.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        ''' <summary>
        ''' strPAN sits at Order 5, right after strAmount. Both are strings, so the compiler cannot
        ''' catch the two being swapped in the constructor call below.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strPAN As String
        
        ''' <summary>
        ''' In this body strExpDate comes before strCardHolder (Order 6 then 7).
        ''' IssueRepeatSaleRequestBody reverses that order, so code copying between the two must
        ''' match fields by name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strExpDate As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strCardHolder As String
        
        ''' <summary>
        ''' The two strAVS fields are independent members. Setting one and leaving the other Nothing
        ''' sends only the one that was set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strAVSStreetAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strAVSZipCode As String
        
        ''' <summary>
        ''' strCVCode is a plain String like the rest. This class does nothing to mask, clear or
        ''' check it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strCVCode As String
        
        ''' <summary>
        ''' A String, not a Boolean. Whatever text the caller sets is sent verbatim, and leaving it
        ''' Nothing omits the element, so the service's own default governs.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strAllowDuplicates As String
        
        ''' <summary>
        ''' strRegisterNum and strTransactionId are always the last two members. They take the two
        ''' highest Order values in every request body here, whatever the field count.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public strTransactionId As String
        
        ''' <summary>
        ''' Every field starts as Nothing. Sent unchanged, this body serializes to an
        ''' IssueKeyedPreAuth element with no children, because EmitDefaultValue false drops them
        ''' all.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters follow the same order as the Order values 0 to 13. All fourteen are Strings,
        ''' so an argument placed one slot off still compiles. For example, passing the amount in
        ''' the strPAN position sends it under strPAN and leaves strAmount with whatever was passed
        ''' in its own place. Named arguments avoid that.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strPAN As String, ByVal strExpDate As String, ByVal strCardHolder As String, ByVal strAVSStreetAddress As String, ByVal strAVSZipCode As String, ByVal strCVCode As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String)
            MyBase.New
            ' Each assignment needs Me. because the parameter hides the field of the same name.
            ' Without it the field keeps Nothing and is silently left out of the request.
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            ' Copied as given, with no trimming or formatting, so any spaces or separators in the
            ' argument reach the service.
            Me.strPAN = strPAN
            Me.strExpDate = strExpDate
            Me.strCardHolder = strCardHolder
            Me.strAVSStreetAddress = strAVSStreetAddress
            Me.strAVSZipCode = strAVSZipCode
            Me.strCVCode = strCVCode
            Me.strAllowDuplicates = strAllowDuplicates
            Me.strRegisterNum = strRegisterNum
            ' No value is checked for Nothing or format anywhere in this constructor. Validation
            ' has to happen before the call, because a Nothing argument just makes its element
            ' disappear from the request.
            Me.strTransactionId = strTransactionId
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueKeyedPreAuthResponse
        
        ''' <summary>
        ''' The unwrapped reply's body element is IssueKeyedPreAuthResponse. It is matched by this
        ''' Name and the TransactionRetail namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedPreAuthResponse", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedPreAuthResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Holds the given body by reference. A Nothing argument leaves the message in the
        ''' parameterless state.
        ''' </summary>
        Public Sub New(ByVal Body As IssueKeyedPreAuthResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueKeyedPreAuthResponseBody
        
        ''' <summary>
        ''' Holds the outcome of the pre-authorization. A reply without this element leaves it
        ''' Nothing, so callers should check before reading any status from it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueKeyedPreAuthResult As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Lets a response be put together in code with a chosen result object. The object is
        ''' stored, not copied.
        ''' </summary>
        Public Sub New(ByVal IssueKeyedPreAuthResult As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueKeyedPreAuthResult = IssueKeyedPreAuthResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueKeyedSaleRequest
        
        ''' <summary>
        ''' Sent as the IssueKeyedSale element directly inside the SOAP body. Only this element name
        ''' distinguishes a keyed sale from a keyed pre-authorization, since the two bodies share
        ''' one field layout.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedSale", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedSaleRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The body object is stored by reference. Filling it after wrapping still affects what is
        ''' sent.
        ''' </summary>
        Public Sub New(ByVal Body As IssueKeyedSaleRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueKeyedSaleRequestBody
        
        ''' <summary>
        ''' Same fourteen fields with the same Order numbers as IssueKeyedPreAuthRequestBody. Code
        ''' that fills one can fill the other field for field, and a change to the order of one
        ''' should be mirrored in the other if that stays true.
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
        ''' Text, not a number. Culture-dependent formatting done by the caller, such as a comma as
        ''' decimal separator, is passed through untouched.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        ''' <summary>
        ''' Order 5, directly after strAmount, exactly as in the pre-authorization body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strPAN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strExpDate As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strAVSStreetAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strAVSZipCode As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strCVCode As String
        
        ''' <summary>
        ''' Sent as given, and omitted when Nothing. A value of any other text is not rejected by
        ''' this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strAllowDuplicates As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public strTransactionId As String
        
        ''' <summary>
        ''' Starts with all fourteen fields Nothing. Any field not set afterwards is absent from the
        ''' IssueKeyedSale element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Same parameter list and order as the pre-authorization body's constructor. Positional
        ''' arguments that work for one therefore land in the same fields of the other.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strPAN As String, ByVal strExpDate As String, ByVal strCardHolder As String, ByVal strAVSStreetAddress As String, ByVal strAVSZipCode As String, ByVal strCVCode As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String)
            MyBase.New
            ' Me. targets the field; the parameter of the same name would otherwise be assigned to
            ' itself.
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
            Me.strAllowDuplicates = strAllowDuplicates
            Me.strRegisterNum = strRegisterNum
            ' The last assignment matches the highest Order, 13. Adding a field means extending
            ' both the Order sequence and this parameter list consistently.
            Me.strTransactionId = strTransactionId
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueKeyedSaleResponse
        
        ''' <summary>
        ''' The unwrapped reply element is IssueKeyedSaleResponse. It carries the same
        ''' RetailTransactionStatusInfo2 result type as the pre-authorization reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedSaleResponse", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedSaleResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueKeyedSaleResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueKeyedSaleResponseBody
        
        ''' <summary>
        ''' Nothing when the reply lacks the result element. Code reading the sale outcome must
        ''' handle that case.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueKeyedSaleResult As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueKeyedSaleResult As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueKeyedSaleResult = IssueKeyedSaleResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssuePostAuthRequest
        
        ''' <summary>
        ''' Sent as IssuePostAuth. The request refers back to an earlier transaction instead of
        ''' carrying card data.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssuePostAuth", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssuePostAuthRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssuePostAuthRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssuePostAuthRequestBody
        
        ''' <summary>
        ''' A nine-member layout, Orders 0 to 8. No strPAN, strExpDate, strCardHolder, strAVS or
        ''' strCVCode field exists here, so card details set elsewhere do not reach this request.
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
        ''' strOriginalReferenceID is placed at Order 4, between strOrderNumber and strAmount. It is
        ''' the only member in this body that points at the earlier transaction.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strOriginalReferenceID As String
        
        ''' <summary>
        ''' The amount comes after the reference here. In the keyed bodies strAmount is at Order 4
        ''' instead, so field positions are not shared across request types.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strAmount As String
        
        ''' <summary>
        ''' Sent verbatim when set, omitted when Nothing, like the same field in the keyed sale
        ''' body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strAllowDuplicates As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strTransactionId As String
        
        ''' <summary>
        ''' All nine fields start as Nothing. An unset strOriginalReferenceID is simply left out of
        ''' the XML, not flagged here.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter order follows Orders 0 to 8, with strOriginalReferenceID fifth and strAmount
        ''' sixth. Both are Strings, so swapping them compiles without complaint.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strOriginalReferenceID As String, ByVal strAmount As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            ' Stored exactly as passed. No check ties it to any earlier response in this code.
            Me.strOriginalReferenceID = strOriginalReferenceID
            Me.strAmount = strAmount
            Me.strAllowDuplicates = strAllowDuplicates
            Me.strRegisterNum = strRegisterNum
            ' Last field at Order 8. strRegisterNum and strTransactionId close the sequence as in
            ' every request body here.
            Me.strTransactionId = strTransactionId
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssuePostAuthResponse
        
        ''' <summary>
        ''' Reply element IssuePostAuthResponse, bound through this Name and namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssuePostAuthResponse", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssuePostAuthResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssuePostAuthResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssuePostAuthResponseBody
        
        ''' <summary>
        ''' Same result type as the other non-level-2 replies. It stays Nothing when the element is
        ''' absent from the reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssuePostAuthResult As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssuePostAuthResult As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssuePostAuthResult = IssuePostAuthResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssuePreAuthVoidRequest
        
        ''' <summary>
        ''' Sent as the IssuePreAuthVoid element. Its body is the smallest request layout in this
        ''' namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssuePreAuthVoid", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssuePreAuthVoidRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssuePreAuthVoidRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssuePreAuthVoidRequestBody
        
        ''' <summary>
        ''' Seven members, Orders 0 to 6. There is no strOrderNumber and no strAllowDuplicates, so
        ''' those values cannot be sent with a void.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        ''' <summary>
        ''' Order 3 here, one slot earlier than in the post-authorization and refund bodies, because
        ''' strOrderNumber is missing from this layout.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOriginalReferenceID As String
        
        ''' <summary>
        ''' The amount member is named strOriginalAmount, not strAmount or strOverrideAmount. Code
        ''' that sets amounts generically by field name has to map this one separately.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strOriginalAmount As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strTransactionId As String
        
        ''' <summary>
        ''' All seven fields start as Nothing. Unset fields are left out of the request.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Seven String parameters in Order sequence: strOriginalReferenceID fourth,
        ''' strOriginalAmount fifth. Swapping those two still compiles.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOriginalReferenceID As String, ByVal strOriginalAmount As String, ByVal strRegisterNum As String, ByVal strTransactionId As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOriginalReferenceID = strOriginalReferenceID
            Me.strOriginalAmount = strOriginalAmount
            Me.strRegisterNum = strRegisterNum
            ' Last member, Order 6.
            Me.strTransactionId = strTransactionId
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssuePreAuthVoidResponse
        
        ''' <summary>
        ''' Reply element IssuePreAuthVoidResponse, matched by Name and namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssuePreAuthVoidResponse", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssuePreAuthVoidResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssuePreAuthVoidResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssuePreAuthVoidResponseBody
        
        ''' <summary>
        ''' Stays Nothing when the reply carries no result element. Check before use.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssuePreAuthVoidResult As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssuePreAuthVoidResult As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssuePreAuthVoidResult = IssuePreAuthVoidResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueRefundByReferenceRequest
        
        ''' <summary>
        ''' Sent as IssueRefundByReference, placed directly inside the SOAP body because the
        ''' contract is unwrapped.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueRefundByReference", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueRefundByReferenceRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueRefundByReferenceRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueRefundByReferenceRequestBody
        
        ''' <summary>
        ''' Nine members, Orders 0 to 8. The layout has strOriginalReferenceID and strOverrideAmount
        ''' but no card number, expiry or strAllowDuplicates field.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strOriginalReferenceID As String
        
        ''' <summary>
        ''' strOverrideAmount, at Order 5, is the only amount member in this body. Leaving it
        ''' Nothing drops the element from the request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strOverrideAmount As String
        
        ''' <summary>
        ''' strCardHolder is at Order 6, after the amount. Card-holder data is the only card-related
        ''' member this body carries.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strTransactionId As String
        
        ''' <summary>
        ''' All nine fields start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameter order follows Orders 0 to 8. strOriginalReferenceID, strOverrideAmount and
        ''' strCardHolder are adjacent Strings, so misplacing one compiles silently.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strOriginalReferenceID As String, ByVal strOverrideAmount As String, ByVal strCardHolder As String, ByVal strRegisterNum As String, ByVal strTransactionId As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strOriginalReferenceID = strOriginalReferenceID
            Me.strOverrideAmount = strOverrideAmount
            Me.strCardHolder = strCardHolder
            Me.strRegisterNum = strRegisterNum
            ' Last member at Order 8, as in the post-authorization body.
            Me.strTransactionId = strTransactionId
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueRefundByReferenceResponse
        
        ''' <summary>
        ''' Reply element IssueRefundByReferenceResponse, matched by this Name and namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueRefundByReferenceResponse", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueRefundByReferenceResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueRefundByReferenceResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueRefundByReferenceResponseBody
        
        ''' <summary>
        ''' Nothing when the reply lacks the element. Code reading the refund result must allow for
        ''' that.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueRefundByReferenceResult As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueRefundByReferenceResult As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueRefundByReferenceResult = IssueRefundByReferenceResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueRepeatSaleRequest
        
        ''' <summary>
        ''' Sent as IssueRepeatSale. The request reuses an earlier transaction through its reference
        ''' while still allowing some card-holder fields to be supplied.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueRepeatSale", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueRepeatSaleRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueRepeatSaleRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueRepeatSaleRequestBody
        
        ''' <summary>
        ''' Thirteen members, Orders 0 to 12. No strPAN or strCVCode member exists, so those values
        ''' cannot be sent with a repeat sale.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strOriginalReferenceID As String
        
        ''' <summary>
        ''' strOverrideAmount at Order 5 follows strOriginalReferenceID, matching the refund body's
        ''' positions for these two members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strOverrideAmount As String
        
        ''' <summary>
        ''' strCardHolder comes at Order 6, before strExpDate at 7. This is the reverse of the keyed
        ''' sale and pre-authorization bodies, where strExpDate is 6 and strCardHolder is 7.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strExpDate As String
        
        ''' <summary>
        ''' The two strAVS fields follow strExpDate, at Orders 8 and 9. In the keyed bodies they sit
        ''' at 8 and 9 too, but after strCardHolder rather than strExpDate.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strAVSStreetAddress As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strAVSZipCode As String
        
        ''' <summary>
        ''' Sent verbatim, and omitted when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strAllowDuplicates As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strTransactionId As String
        
        ''' <summary>
        ''' All thirteen fields start as Nothing. Any left unset is absent from the IssueRepeatSale
        ''' element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Thirteen Strings in Order sequence, with strCardHolder before strExpDate. Arguments laid
        ''' out for the keyed sale constructor would put the expiry into strCardHolder here, so
        ''' named arguments are the reliable way to call this.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strOriginalReferenceID As String, ByVal strOverrideAmount As String, ByVal strCardHolder As String, ByVal strExpDate As String, ByVal strAVSStreetAddress As String, ByVal strAVSZipCode As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strOriginalReferenceID = strOriginalReferenceID
            Me.strOverrideAmount = strOverrideAmount
            Me.strCardHolder = strCardHolder
            ' strExpDate is assigned after strCardHolder, following the Order sequence of this
            ' body.
            Me.strExpDate = strExpDate
            Me.strAVSStreetAddress = strAVSStreetAddress
            Me.strAVSZipCode = strAVSZipCode
            Me.strAllowDuplicates = strAllowDuplicates
            Me.strRegisterNum = strRegisterNum
            ' Last member at Order 12, the final assignment in the file.
            Me.strTransactionId = strTransactionId
        End Sub
    End Class
    
End Namespace
