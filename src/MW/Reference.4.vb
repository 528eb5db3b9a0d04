' Defines the SOAP message types for retail card sales: request bodies for encrypted single-track,
' encrypted three-track and masked three-track card data, plus response bodies that carry a
' RetailTransactionStatusInfo2. Each request or response class is an unwrapped message contract
' whose only member, Body, becomes the single element inside the SOAP body, and that element is
' named after the operation. Each Body class is a data contract whose String fields are written in
' ascending Order and left out entirely when they are Nothing. Callers fill a body, either field
' by field or through the full constructor, then wrap it in its message class before the service
' client sends it.
Option Strict On
Option Explicit On


Namespace MW
    
    ''' <summary>
    ''' Request body for the sale that sends one encrypted track with a device serial number and a
    ''' KSN. No wrapper for it is declared here, so it is serialized as a plain data contract under
    ''' the same XML namespace as the other bodies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueEncryptedSaleIdTechRequestBody
        
        ''' <summary>
        ''' The first three fields, at Order 0, 1 and 2, open every request body in this file in the
        ''' same sequence, so code that builds any of these bodies can fill them the same way.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        ''' <summary>
        ''' The order number is sent as text and is not checked or formatted here; whatever string
        ''' the caller supplies goes on the wire unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOrderNumber As String
        
        ''' <summary>
        ''' The amount is a String, not a numeric type, so the caller decides its format, such as
        ''' decimal places and separator, before it reaches this field. A value such as "12.50" is
        ''' serialized exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        ''' <summary>
        ''' A single encrypted track, as opposed to the three separate track fields in the other
        ''' encrypted bodies. It is carried through unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strEncTrack As String
        
        ''' <summary>
        ''' Sits at Order 6 here, ahead of strKSN. The masked bodies also carry a device serial
        ''' number, but at Order 8 after their three track fields, so the positions differ between
        ''' body types.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strDeviceSN As String
        
        ''' <summary>
        ''' Sent with the encrypted track. No check links the two in this class, so the caller must
        ''' supply matching values.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strKSN As String
        
        ''' <summary>
        ''' A String rather than a Boolean, so any text the caller sets, including an empty string,
        ''' is sent as written. With EmitDefaultValue false, leaving it Nothing omits the element
        ''' completely, which differs from sending an empty one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strAllowDuplicates As String
        
        ''' <summary>
        ''' Register number, sent as text. Like every request field here, a Nothing value drops the
        ''' element from the message rather than writing an empty or nil element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strRegisterNum As String
        
        ''' <summary>
        ''' The last three fields, register number, transaction id and entry mode, close every
        ''' request body in this file in that relative order, though their Order numbers change with
        ''' the number of card-data fields before them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strTransactionId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strEntryMode As String
        
        ''' <summary>
        ''' Parameterless constructor that leaves every field Nothing. If a caller uses it and never
        ''' sets a field, that field is simply absent from the serialized body.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns all twelve fields in the order they are declared. Because every parameter is a
        ''' String, the compiler cannot catch arguments passed in the wrong position; for example,
        ''' swapping the device serial and KSN arguments compiles and sends each value under the
        ''' other's element.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strEncTrack As String, ByVal strDeviceSN As String, ByVal strKSN As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String, ByVal strEntryMode As String)
            MyBase.New
            ' Each parameter shares its field's name and hides it inside this constructor, so the
            ' Me qualifier is what makes these lines write the fields rather than reassign the
            ' parameters.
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
    ''' Response message for the single-track encrypted sale. Because IsWrapped is false, the SOAP
    ''' body holds the Body element directly, named IssueEncryptedSaleIdTechResponse, with no extra
    ''' operation wrapper around it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueEncryptedSaleIdTechResponse
        
        ''' <summary>
        ''' The Name and Namespace here must match the element the service returns; if either
        ''' differs, the serializer finds no matching element and Body stays Nothing.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedSaleIdTechResponse", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueEncryptedSaleIdTechResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Convenience constructor that stores the given body as is. Passing Nothing leaves the
        ''' message without a body.
        ''' </summary>
        Public Sub New(ByVal Body As IssueEncryptedSaleIdTechResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the single result of the single-track sale. Reading code should check both Body and
    ''' this result for Nothing before using them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueEncryptedSaleIdTechResponseBody
        
        ''' <summary>
        ''' The status object comes back under this element. With EmitDefaultValue false, a response
        ''' that omits it leaves the field Nothing rather than holding an empty object.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueEncryptedSaleIdTechResult As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueEncryptedSaleIdTechResult As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueEncryptedSaleIdTechResult = IssueEncryptedSaleIdTechResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for the encrypted three-track sale. The SOAP body carries one element named
    ''' IssueEncryptedSaleMagensa10 whose children are the fields of the body class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueEncryptedSaleMagensa10Request
        
        ''' <summary>
        ''' Order 0 is the only body member, so the whole request content sits under this one
        ''' element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedSaleMagensa10", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueEncryptedSaleMagensa10RequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueEncryptedSaleMagensa10RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries three encrypted tracks plus extra reader data, sixteen fields in all, with no device
    ''' serial field, unlike the single-track and masked bodies.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueEncryptedSaleMagensa10RequestBody
        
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
        ''' Tracks one to three are separate elements at Orders 5, 6 and 7. A track the reader did
        ''' not return can be left Nothing, and only that element is then omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strEncTrack1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strEncTrack2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strEncTrack3 As String
        
        ''' <summary>
        ''' The KSN follows the three tracks at Order 8, whereas the single-track body places it
        ''' after the device serial number at Order 7.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strKSN As String
        
        ''' <summary>
        ''' This field and strMPStatus are sent after the KSN, at Orders 9 and 10, as opaque strings
        ''' that this class never reads or changes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strMPData As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strMPStatus As String
        
        ''' <summary>
        ''' Cardholder name, sent at Order 11. An empty string still produces an element, while
        ''' Nothing produces none.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strAllowDuplicates As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public strTransactionId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public strEntryMode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sixteen positional String parameters in declaration order. The three track arguments sit
        ''' next to each other, so passing them out of order compiles and sends the wrong track
        ''' under each element.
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
    ''' Response message for the encrypted three-track sale, unwrapped so that its Body element,
    ''' named IssueEncryptedSaleMagensa10Response, is the direct child of the SOAP body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueEncryptedSaleMagensa10Response
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedSaleMagensa10Response", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueEncryptedSaleMagensa10ResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueEncryptedSaleMagensa10ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the RetailTransactionStatusInfo2 result for the three-track encrypted sale. It has the
    ''' same shape as the other response bodies, and only the element name differs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueEncryptedSaleMagensa10ResponseBody
        
        ''' <summary>
        ''' Stays Nothing if the response lacks this element, because default values are neither
        ''' written nor required.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueEncryptedSaleMagensa10Result As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueEncryptedSaleMagensa10Result As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueEncryptedSaleMagensa10Result = IssueEncryptedSaleMagensa10Result
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for the masked three-track sale. Its body element is
    ''' IssueEncryptedSaleMagensa20, even though the body class carries masked rather than encrypted
    ''' track fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueEncryptedSaleMagensa20Request
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedSaleMagensa20", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueEncryptedSaleMagensa20RequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueEncryptedSaleMagensa20RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Masked-track body with thirteen fields: three masked tracks and a device serial number in
    ''' place of the encrypted tracks, KSN and extra reader fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueEncryptedSaleMagensa20RequestBody
        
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
        ''' The masked tracks occupy Orders 5 to 7, the same slots the encrypted tracks use in the
        ''' three-track bodies, so the fields that follow are numbered differently.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strMaskTrack1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strMaskTrack2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strMaskTrack3 As String
        
        ''' <summary>
        ''' The device serial number is the only device field in this body, since no KSN member
        ''' exists. It is sent at Order 8.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strDeviceSN As String
        
        ''' <summary>
        ''' From here the shared closing fields run from Order 9 to 12, three positions earlier than
        ''' in the sixteen-field encrypted bodies.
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
        ''' Thirteen positional String parameters. For example, passing the device serial as the
        ''' eighth argument instead of the ninth would store it in strMaskTrack3 and leave
        ''' strDeviceSN holding whatever came next.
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
    ''' Response message for the masked three-track sale. Body is the direct SOAP body child, named
    ''' IssueEncryptedSaleMagensa20Response.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueEncryptedSaleMagensa20Response
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedSaleMagensa20Response", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueEncryptedSaleMagensa20ResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueEncryptedSaleMagensa20ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the masked sale's status result. Nothing in this class checks whether a response
    ''' arrived.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueEncryptedSaleMagensa20ResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueEncryptedSaleMagensa20Result As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueEncryptedSaleMagensa20Result As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueEncryptedSaleMagensa20Result = IssueEncryptedSaleMagensa20Result
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for the second encrypted three-track sale. It is built the same way as the
    ''' earlier three-track request, and only the element name IssueEncryptedSaleMagTek10 differs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueEncryptedSaleMagTek10Request
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedSaleMagTek10", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueEncryptedSaleMagTek10RequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueEncryptedSaleMagTek10RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Same sixteen fields, in the same Order, as the earlier encrypted three-track body. The two
    ''' classes are separate types, so a filled instance of one cannot be passed where the other is
    ''' expected.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueEncryptedSaleMagTek10RequestBody
        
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
        Public strEncTrack1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strEncTrack2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strEncTrack3 As String
        
        ''' <summary>
        ''' KSN again follows the three encrypted tracks. Since no device serial field exists here,
        ''' any serial the register holds is not sent with this request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strKSN As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strMPData As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strMPStatus As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strAllowDuplicates As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public strTransactionId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public strEntryMode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Positional constructor identical in signature to the earlier three-track body's
        ''' constructor, so calling code can share argument lists between the two, provided it
        ''' constructs the right class.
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
    ''' Response message for this encrypted three-track sale, whose body element is
    ''' IssueEncryptedSaleMagTek10Response.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueEncryptedSaleMagTek10Response
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedSaleMagTek10Response", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueEncryptedSaleMagTek10ResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueEncryptedSaleMagTek10ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Its single result member uses the same status type as every other response body here, so one
    ''' handler can process the result of each sale type once it has been pulled out of its body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueEncryptedSaleMagTek10ResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueEncryptedSaleMagTek10Result As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueEncryptedSaleMagTek10Result As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueEncryptedSaleMagTek10Result = IssueEncryptedSaleMagTek10Result
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for the second masked three-track sale, with the element name
    ''' IssueEncryptedSaleMagTek20 and the same thirteen-field body shape as the earlier masked
    ''' request.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueEncryptedSaleMagTek20Request
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedSaleMagTek20", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueEncryptedSaleMagTek20RequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueEncryptedSaleMagTek20RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Thirteen fields, in the same Order and with the same names, as the earlier masked body.
    ''' Masked tracks fill Orders 5 to 7 and the device serial Order 8.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueEncryptedSaleMagTek20RequestBody
        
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
        Public strMaskTrack1 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strMaskTrack2 As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strMaskTrack3 As String
        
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
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Positional String constructor. The same caution about argument order applies, since
        ''' nothing checks which string goes where.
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
    ''' Response message for the second masked sale, named IssueEncryptedSaleMagTek20Response on the
    ''' wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueEncryptedSaleMagTek20Response
        
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedSaleMagTek20Response", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueEncryptedSaleMagTek20ResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As IssueEncryptedSaleMagTek20ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps the status result of the second masked sale. It is left Nothing when the element is
    ''' absent.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueEncryptedSaleMagTek20ResponseBody
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueEncryptedSaleMagTek20Result As RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueEncryptedSaleMagTek20Result As RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueEncryptedSaleMagTek20Result = IssueEncryptedSaleMagTek20Result
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for the keyed balance check. It follows the same unwrapped pattern, with one
    ''' Body member named IssueKeyedEBTBalanceCheck at Order 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Public Class IssueKeyedEBTBalanceCheckRequest
        
        ''' <summary>
        ''' The body type is IssueKeyedEBTBalanceCheckRequestBody. Its fields are serialized under
        ''' this element in the same way as the sale request bodies above.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueKeyedEBTBalanceCheck", Namespace:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As IssueKeyedEBTBalanceCheckRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body as is. A Nothing argument produces a request with no body content.
        ''' </summary>
        Public Sub New(ByVal Body As IssueKeyedEBTBalanceCheckRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
End Namespace
