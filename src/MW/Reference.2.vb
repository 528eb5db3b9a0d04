' Holds the request and reply message types a WCF client uses for encrypted debit sales and a
' level-2 sale against a card transaction service. A caller fills a request body, either field by
' field after the empty constructor or through the all-fields constructor, and wraps it in the
' matching request message. WCF then writes that body as the SOAP body element, using the name and
' namespace given on the wrapper's body member. Replies come back the same way, as a response
' message whose body holds one result field with the transaction status. The types share no state;
' each object is plain data that serialization reads in a fixed member order.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace MW
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueEncryptedDebitSaleMagensa10RequestBody
        
        ''' <summary>
        ''' Every field in this body is a String marked EmitDefaultValue false. A field left as
        ''' Nothing is dropped from the XML entirely, while an empty string is still written as an
        ''' empty element, so the receiver can tell an unset value from a blank one. Order sets the
        ''' element sequence: members are written in ascending Order, 0 through 17 here, and the
        ''' service expects that same sequence. Renumbering, reordering or inserting a member
        ''' changes the wire layout.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        ''' <summary>
        ''' Together with strName and strKey, this field opens every request body in this namespace
        ''' at Orders 0 to 2. Code that fills one request kind can reuse the same three values for
        ''' the others.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' The amount travels as text, not as a number. Whatever string the caller supplies, such
        ''' as "12.50", is sent exactly as given, because this class does no parsing, rounding or
        ''' range check. Formatting the value is the caller's job.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        ''' <summary>
        ''' The three encrypted track strings are independent members. A track that was not read can
        ''' stay Nothing and is then left out of the message, instead of being sent as an empty
        ''' element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strEncTrack1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strEncTrack2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strEncTrack3 As String
        
        ''' <summary>
        ''' strKSN here and strKeySerialNumber at Order 12 are two separate members. Each is sent as
        ''' given, and nothing in this class copies one into the other or checks that they agree.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strKSN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strMPData As String
        
        ''' <summary>
        ''' strMPStatus sits at Order 10, directly after strMPData, and both are passed through
        ''' untouched.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strMPStatus As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strKeySerialNumber As String
        
        ''' <summary>
        ''' strCardHolder appears only in the request bodies with eighteen fields. The fifteen-field
        ''' debit bodies have no member at this position.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public strCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public strSurchargeDetail As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public strCashbackInfo As String
        
        ''' <summary>
        ''' strAllowDuplicates is typed String, not Boolean, so the caller's exact text is what the
        ''' service receives. This class applies no mapping from True or False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=16)>  _
        Public strAllowDuplicates As String
        
        ''' <summary>
        ''' strRegisterNum closes the sequence at Order 17. A new member added after it needs Order
        ''' 18 or higher to keep the existing layout intact.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=17)>  _
        Public strRegisterNum As String
        
        ''' <summary>
        ''' The empty constructor leaves all eighteen fields Nothing. A body built this way and
        ''' never filled serializes as an element with no children, because every member is omitted.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters come in the same sequence as the Order values, 0 to 17. Because all of them
        ''' are String, swapping two arguments still compiles. For example, passing an order number
        ''' such as "A1001" in the amount position would send it as strAmount. Named arguments guard
        ''' against that.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strEncTrack1 As String, ByVal strEncTrack2 As String, ByVal strEncTrack3 As String, ByVal strKSN As String, ByVal strMPData As String, ByVal strMPStatus As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strCardHolder As String, ByVal strSurchargeDetail As String, ByVal strCashbackInfo As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String)
            MyBase.New
            ' Me is needed because each parameter shadows the field of the same name. Without it,
            ' the line would assign the parameter to itself and leave the field Nothing, so that
            ' member would silently vanish from the message.
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strEncTrack1 = strEncTrack1
            Me.strEncTrack2 = strEncTrack2
            Me.strEncTrack3 = strEncTrack3
            Me.strKSN = strKSN
            Me.strMPData = strMPData
            Me.strMPStatus = strMPStatus
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strCardHolder = strCardHolder
            Me.strSurchargeDetail = strSurchargeDetail
            Me.strCashbackInfo = strCashbackInfo
            Me.strAllowDuplicates = strAllowDuplicates
            ' No argument is checked. A Nothing passed for any parameter stays Nothing and is
            ' omitted when the body is serialized.
            Me.strRegisterNum = strRegisterNum
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueEncryptedDebitSaleMagensa10Response
        
        ''' <summary>
        ''' With IsWrapped false on this message contract, no extra wrapper element surrounds the
        ''' body. This Body member itself becomes the SOAP body child, named by Name and qualified
        ''' by Namespace here. If Name differs from the reply element, the reply cannot be mapped
        ''' and Body stays Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedDebitSaleMagensa10Response", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagensa10ResponseBody
        
        ''' <summary>
        ''' Leaves Body as Nothing. When a reply is read, WCF sets Body from the matching SOAP body
        ''' element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the body reference it is given. Passing Nothing produces a message with no body
        ''' content.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagensa10ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueEncryptedDebitSaleMagensa10ResponseBody
        
        ''' <summary>
        ''' This is the only member of the reply body, at Order 0. If the reply lacks this element,
        ''' the field keeps Nothing, so callers must check both Body and this result for Nothing
        ''' before reading the status. When sending, EmitDefaultValue false also leaves out a
        ''' Nothing result.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueEncryptedDebitSaleMagensa10Result As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the single result field. This constructor and the empty one are the only two ways
        ''' to build this type.
        ''' </summary>
        Public Sub New(ByVal IssueEncryptedDebitSaleMagensa10Result As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueEncryptedDebitSaleMagensa10Result = IssueEncryptedDebitSaleMagensa10Result
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueEncryptedDebitSaleMagensa20Request
        
        ''' <summary>
        ''' This is the element name the service sees for this request. Its namespace matches the
        ''' DataContract namespace on the body class, so the element and all its children share one
        ''' namespace. Editing either value alone splits the two.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedDebitSaleMagensa20", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagensa20RequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps a prepared body. The body's own fields are not read or checked at this point.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagensa20RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueEncryptedDebitSaleMagensa20RequestBody
        
        ''' <summary>
        ''' This body has fifteen members, Orders 0 to 14. In place of the three encrypted tracks,
        ''' strKSN, strMPData, strMPStatus and strCardHolder, it carries three masked tracks and
        ''' strDeviceSN. The shared fields keep the same names but sit at different Order numbers
        ''' than in the eighteen-field bodies.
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
        Public strAmount As String
        
        ''' <summary>
        ''' The masked track strings are sent exactly as the caller supplies them, and any of them
        ''' may be left Nothing to omit it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strMaskTrack1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strMaskTrack2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strMaskTrack3 As String
        
        ''' <summary>
        ''' strDeviceSN sits between the tracks and the PIN fields at Order 8, shifting strPINBlock
        ''' to 9. In the eighteen-field bodies, strPINBlock is at 11.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strDeviceSN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strKeySerialNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strSurchargeDetail As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strCashbackInfo As String
        
        ''' <summary>
        ''' As in the other bodies, duplicate handling is expressed as free text rather than a
        ''' Boolean.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public strAllowDuplicates As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public strRegisterNum As String
        
        ''' <summary>
        ''' All fifteen fields start as Nothing, so a partly filled body sends only the members that
        ''' were assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter sequence follows Order 0 to 14. It differs from the eighteen-field
        ''' constructor after strAmount, so argument lists cannot be copied between the two kinds.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strMaskTrack1 As String, ByVal strMaskTrack2 As String, ByVal strMaskTrack3 As String, ByVal strDeviceSN As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strSurchargeDetail As String, ByVal strCashbackInfo As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String)
            MyBase.New
            ' Me targets the field, not the same-named parameter that shadows it.
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strMaskTrack1 = strMaskTrack1
            Me.strMaskTrack2 = strMaskTrack2
            Me.strMaskTrack3 = strMaskTrack3
            Me.strDeviceSN = strDeviceSN
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strSurchargeDetail = strSurchargeDetail
            Me.strCashbackInfo = strCashbackInfo
            Me.strAllowDuplicates = strAllowDuplicates
            ' The final field is copied with no validation, like the ones before it.
            Me.strRegisterNum = strRegisterNum
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueEncryptedDebitSaleMagensa20Response
        
        ''' <summary>
        ''' Because this message contract is unwrapped, this member's Name is the reply's SOAP body
        ''' element. It must match what the service returns for this operation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedDebitSaleMagensa20Response", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagensa20ResponseBody
        
        ''' <summary>
        ''' Body stays Nothing until WCF fills it from a reply or the caller assigns it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the given body reference as is.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagensa20ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueEncryptedDebitSaleMagensa20ResponseBody
        
        ''' <summary>
        ''' The result type is the same status type used by every reply body in this namespace. Code
        ''' that reads the status can therefore be shared across operations once the result is taken
        ''' from the right field.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueEncryptedDebitSaleMagensa20Result As RetailTransactionStatusInfo2
        
        ''' <summary>
        ''' Leaves the result Nothing. A reply missing this element looks the same to the caller.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the result field directly from the argument.
        ''' </summary>
        Public Sub New(ByVal IssueEncryptedDebitSaleMagensa20Result As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueEncryptedDebitSaleMagensa20Result = IssueEncryptedDebitSaleMagensa20Result
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueEncryptedDebitSaleMagTek10Request
        
        ''' <summary>
        ''' This is the element name for this request kind. Pairing a body of another kind with this
        ''' wrapper is impossible, because Body is typed to one specific body class.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedDebitSaleMagTek10", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagTek10RequestBody
        
        ''' <summary>
        ''' Without a body, this request serializes to an empty SOAP body.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the prepared body. Nothing is copied, so later changes to that body object are
        ''' still sent if they happen before the call.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagTek10RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueEncryptedDebitSaleMagTek10RequestBody
        
        ''' <summary>
        ''' This body matches the first request body member for member: the same eighteen names,
        ''' types and Order values. The two are separate classes, though, so a change to one does
        ''' not carry over to the other.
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
        Public strAmount As String
        
        ''' <summary>
        ''' The three encrypted tracks occupy Orders 5 to 7, right after the amount, just as in the
        ''' other eighteen-field body.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strEncTrack1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strEncTrack2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strEncTrack3 As String
        
        ''' <summary>
        ''' strKSN is independent of strKeySerialNumber at Order 12, and both are passed through
        ''' unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strKSN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strMPData As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strMPStatus As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strKeySerialNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public strCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public strSurchargeDetail As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public strCashbackInfo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=16)>  _
        Public strAllowDuplicates As String
        
        ''' <summary>
        ''' The sequence ends at Order 17. The all-fields constructor below lists its parameters in
        ''' this same order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=17)>  _
        Public strRegisterNum As String
        
        ''' <summary>
        ''' Produces a body with every member Nothing and therefore omitted on the wire.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Same parameter order as the other eighteen-field constructor, so identical argument
        ''' lists build equivalent bodies of either kind.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strEncTrack1 As String, ByVal strEncTrack2 As String, ByVal strEncTrack3 As String, ByVal strKSN As String, ByVal strMPData As String, ByVal strMPStatus As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strCardHolder As String, ByVal strSurchargeDetail As String, ByVal strCashbackInfo As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String)
            MyBase.New
            ' Uses Me because the parameter of the same name hides the field.
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strEncTrack1 = strEncTrack1
            Me.strEncTrack2 = strEncTrack2
            Me.strEncTrack3 = strEncTrack3
            Me.strKSN = strKSN
            Me.strMPData = strMPData
            Me.strMPStatus = strMPStatus
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strCardHolder = strCardHolder
            Me.strSurchargeDetail = strSurchargeDetail
            Me.strCashbackInfo = strCashbackInfo
            Me.strAllowDuplicates = strAllowDuplicates
            ' The last assignment, with no checks, like all the others.
            Me.strRegisterNum = strRegisterNum
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueEncryptedDebitSaleMagTek10Response
        
        ''' <summary>
        ''' This names the unwrapped reply element for this operation. The reply is matched on this
        ''' name and namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedDebitSaleMagTek10Response", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagTek10ResponseBody
        
        ''' <summary>
        ''' Body is Nothing until a reply is read or a value is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given reply body.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagTek10ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueEncryptedDebitSaleMagTek10ResponseBody
        
        ''' <summary>
        ''' The result is optional on the wire. A missing element leaves Nothing here, which callers
        ''' must handle before using the status.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueEncryptedDebitSaleMagTek10Result As RetailTransactionStatusInfo2
        
        ''' <summary>
        ''' Empty constructor; the result starts as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the status object passed in.
        ''' </summary>
        Public Sub New(ByVal IssueEncryptedDebitSaleMagTek10Result As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueEncryptedDebitSaleMagTek10Result = IssueEncryptedDebitSaleMagTek10Result
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueEncryptedDebitSaleMagTek20Request
        
        ''' <summary>
        ''' This is the request element name for this fifteen-field kind. Its namespace is the same
        ''' one used by every body class in this file.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedDebitSaleMagTek20", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagTek20RequestBody
        
        ''' <summary>
        ''' Builds a message with no body set yet.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Holds a reference to the body rather than copying its fields.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagTek20RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueEncryptedDebitSaleMagTek20RequestBody
        
        ''' <summary>
        ''' Field for field and Order for Order, this body matches the other fifteen-field body:
        ''' masked tracks and strDeviceSN instead of encrypted tracks.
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
        Public strAmount As String
        
        ''' <summary>
        ''' Masked track values are forwarded unchanged, and any of them may stay Nothing to be
        ''' omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strMaskTrack1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strMaskTrack2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strMaskTrack3 As String
        
        ''' <summary>
        ''' strDeviceSN at Order 8 pushes strPINBlock and strKeySerialNumber to Orders 9 and 10.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strDeviceSN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strKeySerialNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strSurchargeDetail As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strCashbackInfo As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public strAllowDuplicates As String
        
        ''' <summary>
        ''' strRegisterNum is last at Order 14, three positions earlier than in the eighteen-field
        ''' bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public strRegisterNum As String
        
        ''' <summary>
        ''' Starts with all fifteen members Nothing, so only the fields assigned later are
        ''' serialized.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters follow Orders 0 to 14. Since all are strings, argument position is the only
        ''' thing tying a value to its field.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strMaskTrack1 As String, ByVal strMaskTrack2 As String, ByVal strMaskTrack3 As String, ByVal strDeviceSN As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strSurchargeDetail As String, ByVal strCashbackInfo As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String)
            MyBase.New
            ' Me is required, or the shadowing parameter would be assigned to itself.
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strMaskTrack1 = strMaskTrack1
            Me.strMaskTrack2 = strMaskTrack2
            Me.strMaskTrack3 = strMaskTrack3
            Me.strDeviceSN = strDeviceSN
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strSurchargeDetail = strSurchargeDetail
            Me.strCashbackInfo = strCashbackInfo
            Me.strAllowDuplicates = strAllowDuplicates
            ' No field is validated here. Empty strings and Nothing each pass through, and they
            ' serialize differently.
            Me.strRegisterNum = strRegisterNum
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueEncryptedDebitSaleMagTek20Response
        
        ''' <summary>
        ''' This sets the element name of the unwrapped reply for this operation.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedDebitSaleMagTek20Response", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagTek20ResponseBody
        
        ''' <summary>
        ''' Starts with Body as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the reply body reference.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagTek20ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueEncryptedDebitSaleMagTek20ResponseBody
        
        ''' <summary>
        ''' This is the single optional result member. Check it for Nothing before reading the
        ''' transaction status.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueEncryptedDebitSaleMagTek20Result As RetailTransactionStatusInfo2
        
        ''' <summary>
        ''' Leaves the result unset.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns the status object to the result field.
        ''' </summary>
        Public Sub New(ByVal IssueEncryptedDebitSaleMagTek20Result As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueEncryptedDebitSaleMagTek20Result = IssueEncryptedDebitSaleMagTek20Result
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class IssueEncryptedLevel2SaleIdTechRequest
        
        ''' <summary>
        ''' This is the request element for the level-2 sale. Like the others, it is unwrapped, so
        ''' this member's Name is what appears directly inside the SOAP body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedLevel2SaleIdTech", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueEncryptedLevel2SaleIdTechRequestBody
        
        ''' <summary>
        ''' Without a body, the request carries no sale data.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps the level-2 body by reference.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedLevel2SaleIdTechRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Partial Public Class IssueEncryptedLevel2SaleIdTechRequestBody
        
        ''' <summary>
        ''' This body has fifteen members, Orders 0 to 14, with a layout of its own. It carries one
        ''' encrypted track string instead of three, followed by strDeviceSN and strKSN, then the
        ''' level-2 details, and ends with strTransactionId and strEntryMode. It has no PIN,
        ''' surcharge or cashback members.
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
        Public strAmount As String
        
        ''' <summary>
        ''' This single track member replaces the three separate track fields used by the debit
        ''' bodies.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strEncTrack As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strDeviceSN As String
        
        ''' <summary>
        ''' strKSN follows strDeviceSN here at Order 7, unlike the eighteen-field bodies, where it
        ''' sits at 8 after the tracks.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strKSN As String
        
        ''' <summary>
        ''' strCustomerCode and strPurchaseOrderNumber start the level-2 section and are sent
        ''' exactly as supplied.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strCustomerCode As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strPurchaseOrderNumber As String
        
        ''' <summary>
        ''' The tax amount, like strAmount, is plain text. A value such as "1.03" goes out
        ''' unchanged, and this class does not compare it with the sale amount.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strTaxAmount As String
        
        ''' <summary>
        ''' strAllowDuplicates and strRegisterNum keep the same meaning as in the debit bodies but
        ''' move to Orders 11 and 12.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strAllowDuplicates As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strRegisterNum As String
        
        ''' <summary>
        ''' strTransactionId is a member only this body has, placed after strRegisterNum at Order
        ''' 13.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public strTransactionId As String
        
        ''' <summary>
        ''' strEntryMode is the final member at Order 14. Leaving it Nothing omits it from the
        ''' request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public strEntryMode As String
        
        ''' <summary>
        ''' All fifteen members start as Nothing and are omitted unless assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The parameter order follows Orders 0 to 14 of this body and matches no debit
        ''' constructor. Named arguments are the reliable way to call it.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strEncTrack As String, ByVal strDeviceSN As String, ByVal strKSN As String, ByVal strCustomerCode As String, ByVal strPurchaseOrderNumber As String, ByVal strTaxAmount As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String, ByVal strEntryMode As String)
            MyBase.New
            ' Each Me-qualified assignment writes the field, because the same-named parameter
            ' shadows it.
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strEncTrack = strEncTrack
            Me.strDeviceSN = strDeviceSN
            Me.strKSN = strKSN
            Me.strCustomerCode = strCustomerCode
            Me.strPurchaseOrderNumber = strPurchaseOrderNumber
            Me.strTaxAmount = strTaxAmount
            Me.strAllowDuplicates = strAllowDuplicates
            Me.strRegisterNum = strRegisterNum
            Me.strTransactionId = strTransactionId
            ' The last field is copied without checks. Nothing and empty strings pass through
            ' unchanged and are serialized differently.
            Me.strEntryMode = strEntryMode
        End Sub
    End Class
End Namespace
