' Defines the SOAP message shapes a client proxy uses to call the gateway's card operations. An
' operation is modelled as an unwrapped request message, whose single Body member holds a
' data-contract body of string fields, and an unwrapped response message whose body holds one
' RetailTransactionStatusInfo2 result. Request bodies here use three field layouts: one encrypted
' track with a device serial number, three encrypted tracks with reader status fields and card
' holder, or three masked tracks with a device serial number. Each request body defined here
' starts with the same five site and order fields and ends with the same four duplicate, register,
' transaction and entry-mode fields. The types hold no logic, so field order, element names and
' namespaces decide whether a message matches what the service expects. Option Strict Off permits
' implicit narrowing conversions and late binding throughout the file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace MW

''' <summary>
''' Body of the pre-authorization request that carries a single encrypted track.
''' DataContractSerializer writes its members in ascending Order, as elements in the namespace given
''' here. That namespace and every Order value must agree with the service's schema, so changing
''' either changes the XML the service receives.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
Public Class IssueEncryptedPreAuthIdTechRequestBody
    
    ''' <summary>
    ''' EmitDefaultValue false on every member means a field left as Nothing is omitted from the XML
    ''' rather than sent as a nil element. Only Nothing is the default for String, so a zero-length
    ''' string is still written as an empty element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public strName As String
    
    ''' <summary>
    ''' The site fields strName, strSiteId and strKey sit at Order 0 to 2 in each request body here
    ''' and are sent with every call; these types neither store nor reuse them between messages.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
    Public strSiteId As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
    Public strKey As String
    
    ''' <summary>
    ''' The order number is free text here; no length or format check happens before it is
    ''' serialized.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
    Public strOrderNumber As String
    
    ''' <summary>
    ''' The amount travels as text and is sent verbatim, so a caller passing "12.50" sends exactly
    ''' that. Passing a Decimal 12.5 relies on Option Strict Off conversion, which uses the current
    ''' culture and gives "12.5", or "12,5" under a culture with a comma separator.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
    Public strAmount As String
    
    ''' <summary>
    ''' strEncTrack holds all of the encrypted track data as one string; this layout has no separate
    ''' track 1, 2 or 3 fields, unlike the three-track bodies further down.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public strEncTrack As String
    
    ''' <summary>
    ''' strDeviceSN and strKSN at Order 6 and 7 are passed through untouched; nothing here ties them
    ''' to strEncTrack, so keeping them consistent with it is up to the caller.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
    Public strDeviceSN As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
    Public strKSN As String
    
    ''' <summary>
    ''' strAllowDuplicates is a String, not a Boolean, so whatever text the caller supplies goes out
    ''' as is; with Option Strict Off, assigning True converts to "True".
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
    Public strAllowDuplicates As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
    Public strRegisterNum As String
    
    ''' <summary>
    ''' strTransactionId and strEntryMode close the sequence at Order 10 and 11; a new member given
    ''' an Order above 11 leaves the existing elements in their positions.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
    Public strTransactionId As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
    Public strEntryMode As String
    
    ''' <summary>
    ''' Leaves every field Nothing; any field not set afterwards is left out of the serialized body
    ''' because of EmitDefaultValue false.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Parameters follow the same sequence as the Order values. All twelve are String, so swapping
    ''' two arguments, such as strOrderNumber and strAmount, still compiles but sends each value
    ''' under the other's element.
    ''' </summary>
    Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strEncTrack As String, ByVal strDeviceSN As String, ByVal strKSN As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String, ByVal strEntryMode As String)
        MyBase.New
        Me.strName = strName
        Me.strSiteId = strSiteId
        Me.strKey = strKey
        Me.strOrderNumber = strOrderNumber
        Me.strAmount = strAmount
        Me.strEncTrack = strEncTrack
        Me.strDeviceSN = strDeviceSN
        Me.strKSN = strKSN
        Me.strAllowDuplicates = strAllowDuplicates
        Me.strRegisterNum = strRegisterNum
        Me.strTransactionId = strTransactionId
        Me.strEntryMode = strEntryMode
    End Sub
End Class

''' <summary>
''' Unwrapped response message for the single-track pre-authorization. With IsWrapped false no extra
''' wrapper element is used, so the Body member's element sits directly in the SOAP body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class IssueEncryptedPreAuthIdTechResponse
    
    ''' <summary>
    ''' The Name and Namespace here decide which element of the reply is deserialized into Body;
    ''' they have to equal the element the service returns.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedPreAuthIdTechResponse", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
    Public Body As RegitExpress1.MW.IssueEncryptedPreAuthIdTechResponseBody
    
    ''' <summary>
    ''' Leaves Body Nothing until it is filled from a reply or assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given body reference directly, without copying; a Nothing argument is accepted
    ''' and leaves Body Nothing.
    ''' </summary>
    Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedPreAuthIdTechResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Data-contract body of the single-track pre-authorization reply; its one member holds the
''' gateway's transaction status.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
Public Class IssueEncryptedPreAuthIdTechResponseBody
    
    ''' <summary>
    ''' When the reply contains no result element the field stays Nothing, so callers need to test
    ''' it before reading any of its members.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public IssueEncryptedPreAuthIdTechResult As RegitExpress1.MW.RetailTransactionStatusInfo2
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given status reference directly, without validation or copying.
    ''' </summary>
    Public Sub New(ByVal IssueEncryptedPreAuthIdTechResult As RegitExpress1.MW.RetailTransactionStatusInfo2)
        MyBase.New
        Me.IssueEncryptedPreAuthIdTechResult = IssueEncryptedPreAuthIdTechResult
    End Sub
End Class

''' <summary>
''' Request message for the first three-encrypted-track pre-authorization layout; being unwrapped,
''' its Body member becomes the only element of the SOAP body.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class IssueEncryptedPreAuthMagensa10Request
    
    ''' <summary>
    ''' The element Name selects the gateway operation the message reaches, and the body type it
    ''' carries fixes the field layout for that operation.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedPreAuthMagensa10", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
    Public Body As RegitExpress1.MW.IssueEncryptedPreAuthMagensa10RequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedPreAuthMagensa10RequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Sixteen-field body that carries three encrypted tracks plus strKSN, strMPData, strMPStatus and
''' strCardHolder between the amount and the trailing duplicate, register, transaction and
''' entry-mode fields.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
Public Class IssueEncryptedPreAuthMagensa10RequestBody
    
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
    ''' strEncTrack1 to strEncTrack3 sit at Order 5 to 7; any of them left Nothing is omitted from
    ''' the message rather than sent empty.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public strEncTrack1 As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
    Public strEncTrack2 As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
    Public strEncTrack3 As String
    
    ''' <summary>
    ''' strKSN comes after the three tracks here at Order 8, whereas in the single-track body it
    ''' follows strDeviceSN at Order 7. Positions differ per layout, so code shared between layouts
    ''' cannot assume one Order per field name.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
    Public strKSN As String
    
    ''' <summary>
    ''' strMPData and strMPStatus are opaque strings to this class; they are sent exactly as
    ''' supplied at Order 9 and 10.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
    Public strMPData As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
    Public strMPStatus As String
    
    ''' <summary>
    ''' Among the bodies here, strCardHolder appears only in the encrypted three-track layouts; the
    ''' masked layouts have no such element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
    Public strCardHolder As String
    
    ''' <summary>
    ''' From here the trailing four fields occupy Order 12 to 15, four places later than in the
    ''' single-track body because of the extra track and reader fields.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
    Public strAllowDuplicates As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
    Public strRegisterNum As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
    Public strTransactionId As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
    Public strEntryMode As String
    
    ''' <summary>
    ''' Leaves all sixteen fields Nothing, so a body built this way and only partly filled sends
    ''' just the assigned elements.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Sixteen String parameters in Order sequence. Because the types are identical, the compiler
    ''' cannot catch a swapped pair such as strEncTrack2 and strEncTrack3; named arguments make the
    ''' mapping visible at the call site.
    ''' </summary>
    Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strEncTrack1 As String, ByVal strEncTrack2 As String, ByVal strEncTrack3 As String, ByVal strKSN As String, ByVal strMPData As String, ByVal strMPStatus As String, ByVal strCardHolder As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String, ByVal strEntryMode As String)
        MyBase.New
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
        Me.strCardHolder = strCardHolder
        Me.strAllowDuplicates = strAllowDuplicates
        Me.strRegisterNum = strRegisterNum
        Me.strTransactionId = strTransactionId
        Me.strEntryMode = strEntryMode
    End Sub
End Class

''' <summary>
''' Response message for the first three-encrypted-track pre-authorization; like the other responses
''' it holds only the body member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class IssueEncryptedPreAuthMagensa10Response
    
    ''' <summary>
    ''' The element name ends in Response and has to match the reply element for deserialization to
    ''' fill Body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedPreAuthMagensa10Response", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
    Public Body As RegitExpress1.MW.IssueEncryptedPreAuthMagensa10ResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedPreAuthMagensa10ResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Its single result member uses the same RetailTransactionStatusInfo2 type as the other
''' pre-authorization replies here, so one status-handling routine can serve every layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
Public Class IssueEncryptedPreAuthMagensa10ResponseBody
    
    ''' <summary>
    ''' Stays Nothing when the reply omits the result element, so check it before use.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public IssueEncryptedPreAuthMagensa10Result As RegitExpress1.MW.RetailTransactionStatusInfo2
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal IssueEncryptedPreAuthMagensa10Result As RegitExpress1.MW.RetailTransactionStatusInfo2)
        MyBase.New
        Me.IssueEncryptedPreAuthMagensa10Result = IssueEncryptedPreAuthMagensa10Result
    End Sub
End Class

''' <summary>
''' Request message for the first masked-track pre-authorization layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class IssueEncryptedPreAuthMagensa20Request
    
    ''' <summary>
    ''' Body element name for the masked three-track operation; the unwrapped contract puts this
    ''' element directly under the SOAP body.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedPreAuthMagensa20", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
    Public Body As RegitExpress1.MW.IssueEncryptedPreAuthMagensa20RequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedPreAuthMagensa20RequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Thirteen-field body with masked tracks. It has strDeviceSN but no strKSN, strMPData, strMPStatus
''' or strCardHolder, so the masked and encrypted layouts are not interchangeable even though both
''' carry three tracks.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
Public Class IssueEncryptedPreAuthMagensa20RequestBody
    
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
    ''' strMaskTrack1 to strMaskTrack3 take Order 5 to 7, the same positions as the encrypted tracks
    ''' in the sixteen-field layouts but under different element names, so a value placed in the
    ''' wrong field goes out under the wrong name.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public strMaskTrack1 As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
    Public strMaskTrack2 As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
    Public strMaskTrack3 As String
    
    ''' <summary>
    ''' strDeviceSN at Order 8 directly follows the tracks, so the trailing fields start at Order 9.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
    Public strDeviceSN As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
    Public strAllowDuplicates As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
    Public strRegisterNum As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
    Public strTransactionId As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
    Public strEntryMode As String
    
    ''' <summary>
    ''' All thirteen fields start as Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Thirteen String parameters matching Order 0 to 12; a mistaken argument order is not detected
    ''' at compile time or during serialization.
    ''' </summary>
    Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strMaskTrack1 As String, ByVal strMaskTrack2 As String, ByVal strMaskTrack3 As String, ByVal strDeviceSN As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String, ByVal strEntryMode As String)
        MyBase.New
        Me.strName = strName
        Me.strSiteId = strSiteId
        Me.strKey = strKey
        Me.strOrderNumber = strOrderNumber
        Me.strAmount = strAmount
        Me.strMaskTrack1 = strMaskTrack1
        Me.strMaskTrack2 = strMaskTrack2
        Me.strMaskTrack3 = strMaskTrack3
        Me.strDeviceSN = strDeviceSN
        Me.strAllowDuplicates = strAllowDuplicates
        Me.strRegisterNum = strRegisterNum
        Me.strTransactionId = strTransactionId
        Me.strEntryMode = strEntryMode
    End Sub
End Class

''' <summary>
''' Response message for the first masked-track pre-authorization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class IssueEncryptedPreAuthMagensa20Response
    
    ''' <summary>
    ''' Body stays Nothing until a reply element with this name and namespace is deserialized into
    ''' it.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedPreAuthMagensa20Response", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
    Public Body As RegitExpress1.MW.IssueEncryptedPreAuthMagensa20ResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedPreAuthMagensa20ResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Reply body carrying the status for the first masked-track pre-authorization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
Public Class IssueEncryptedPreAuthMagensa20ResponseBody
    
    ''' <summary>
    ''' Nothing when the result element is absent from the reply.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public IssueEncryptedPreAuthMagensa20Result As RegitExpress1.MW.RetailTransactionStatusInfo2
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal IssueEncryptedPreAuthMagensa20Result As RegitExpress1.MW.RetailTransactionStatusInfo2)
        MyBase.New
        Me.IssueEncryptedPreAuthMagensa20Result = IssueEncryptedPreAuthMagensa20Result
    End Sub
End Class

''' <summary>
''' Request message for the second three-encrypted-track layout. Its body class has the same sixteen
''' fields in the same order as the first, and only the message element names differ.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class IssueEncryptedPreAuthMagTek10Request
    
    ''' <summary>
    ''' This operation name is what distinguishes the message on the wire from the first encrypted
    ''' three-track request, since the two bodies' fields match.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedPreAuthMagTek10", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
    Public Body As RegitExpress1.MW.IssueEncryptedPreAuthMagTek10RequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedPreAuthMagTek10RequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Same sixteen members and Order values as the first encrypted three-track body, but a separate
''' type. An instance of one cannot be passed where the other is expected, so values have to be
''' copied field by field.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
Public Class IssueEncryptedPreAuthMagTek10RequestBody
    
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
    ''' Encrypted tracks at Order 5 to 7, followed by strKSN, strMPData, strMPStatus and
    ''' strCardHolder at 8 to 11.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public strEncTrack1 As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
    Public strEncTrack2 As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
    Public strEncTrack3 As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
    Public strKSN As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
    Public strMPData As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
    Public strMPStatus As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
    Public strCardHolder As String
    
    ''' <summary>
    ''' The trailing duplicate, register, transaction and entry-mode fields take Order 12 to 15.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
    Public strAllowDuplicates As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
    Public strRegisterNum As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
    Public strTransactionId As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
    Public strEntryMode As String
    
    ''' <summary>
    ''' All fields default to Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Positional constructor in Order sequence; arguments are stored as given, with no trimming or
    ''' validation.
    ''' </summary>
    Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strEncTrack1 As String, ByVal strEncTrack2 As String, ByVal strEncTrack3 As String, ByVal strKSN As String, ByVal strMPData As String, ByVal strMPStatus As String, ByVal strCardHolder As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String, ByVal strEntryMode As String)
        MyBase.New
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
        Me.strCardHolder = strCardHolder
        Me.strAllowDuplicates = strAllowDuplicates
        Me.strRegisterNum = strRegisterNum
        Me.strTransactionId = strTransactionId
        Me.strEntryMode = strEntryMode
    End Sub
End Class

''' <summary>
''' Response message for the second encrypted three-track layout. Its attributes are listed in a
''' different sequence from the other messages, which has no effect because attribute order carries
''' no meaning.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class IssueEncryptedPreAuthMagTek10Response
    
    ''' <summary>
    ''' The reply element name that Body is read from.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedPreAuthMagTek10Response", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
    Public Body As RegitExpress1.MW.IssueEncryptedPreAuthMagTek10ResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedPreAuthMagTek10ResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Reply body for the second encrypted three-track layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
Public Class IssueEncryptedPreAuthMagTek10ResponseBody
    
    ''' <summary>
    ''' The status result; stays Nothing if the reply lacks this element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public IssueEncryptedPreAuthMagTek10Result As RegitExpress1.MW.RetailTransactionStatusInfo2
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal IssueEncryptedPreAuthMagTek10Result As RegitExpress1.MW.RetailTransactionStatusInfo2)
        MyBase.New
        Me.IssueEncryptedPreAuthMagTek10Result = IssueEncryptedPreAuthMagTek10Result
    End Sub
End Class

''' <summary>
''' Request message for the second masked-track layout, following the same unwrapped pattern as the
''' others.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
Public Class IssueEncryptedPreAuthMagTek20Request
    
    ''' <summary>
    ''' The operation element name for this layout.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedPreAuthMagTek20", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
    Public Body As RegitExpress1.MW.IssueEncryptedPreAuthMagTek20RequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedPreAuthMagTek20RequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Same thirteen masked-track members in the same Order as the first masked body, yet a distinct
''' type, so the two cannot be substituted for each other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
Public Class IssueEncryptedPreAuthMagTek20RequestBody
    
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
    ''' Masked tracks at Order 5 to 7, followed by strDeviceSN at 8.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
    Public strMaskTrack1 As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
    Public strMaskTrack2 As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
    Public strMaskTrack3 As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
    Public strDeviceSN As String
    
    ''' <summary>
    ''' Trailing fields at Order 9 to 12, matching the first masked layout.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
    Public strAllowDuplicates As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
    Public strRegisterNum As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
    Public strTransactionId As String
    
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
    Public strEntryMode As String
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores each argument directly into the field of the same name. All are String, so the call
    ''' site has to keep the thirteen in Order sequence.
    ''' </summary>
    Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strMaskTrack1 As String, ByVal strMaskTrack2 As String, ByVal strMaskTrack3 As String, ByVal strDeviceSN As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String, ByVal strEntryMode As String)
        MyBase.New
        Me.strName = strName
        Me.strSiteId = strSiteId
        Me.strKey = strKey
        Me.strOrderNumber = strOrderNumber
        Me.strAmount = strAmount
        Me.strMaskTrack1 = strMaskTrack1
        Me.strMaskTrack2 = strMaskTrack2
        Me.strMaskTrack3 = strMaskTrack3
        Me.strDeviceSN = strDeviceSN
        Me.strAllowDuplicates = strAllowDuplicates
        Me.strRegisterNum = strRegisterNum
        Me.strTransactionId = strTransactionId
        Me.strEntryMode = strEntryMode
    End Sub
End Class

''' <summary>
''' Response message for the second masked-track layout.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class IssueEncryptedPreAuthMagTek20Response
    
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedPreAuthMagTek20Response", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
    Public Body As RegitExpress1.MW.IssueEncryptedPreAuthMagTek20ResponseBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedPreAuthMagTek20ResponseBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

''' <summary>
''' Reply body holding the status result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
Public Class IssueEncryptedPreAuthMagTek20ResponseBody
    
    ''' <summary>
    ''' Nothing if the reply omits the element.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
    Public IssueEncryptedPreAuthMagTek20Result As RegitExpress1.MW.RetailTransactionStatusInfo2
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Public Sub New(ByVal IssueEncryptedPreAuthMagTek20Result As RegitExpress1.MW.RetailTransactionStatusInfo2)
        MyBase.New
        Me.IssueEncryptedPreAuthMagTek20Result = IssueEncryptedPreAuthMagTek20Result
    End Sub
End Class

''' <summary>
''' Request message for the single-track sale. It follows the same unwrapped pattern, with the body
''' element named after the sale operation rather than a pre-authorization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
 System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
Public Class IssueEncryptedSaleIdTechRequest
    
    ''' <summary>
    ''' The element name of the sale operation, in the same namespace as the pre-authorization
    ''' messages.
    ''' </summary>
    <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedSaleIdTech", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
    Public Body As RegitExpress1.MW.IssueEncryptedSaleIdTechRequestBody
    
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Stores the given body reference without copying.
    ''' </summary>
    Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedSaleIdTechRequestBody)
        MyBase.New
        Me.Body = Body
    End Sub
End Class

End Namespace
