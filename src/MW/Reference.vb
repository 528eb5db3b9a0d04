' Defines the SOAP message types and data-contract records that a WCF client uses to call a retail
' card-payment service. Each operation has a request wrapper holding one body object, and a
' response wrapper whose body holds a single status record. Data flows from the caller filling a
' request body's public string fields, through the wrapper's Body member, into an unwrapped SOAP
' body element named after the operation. The reply is read back into the response body's result
' member. The two status classes keep their values in private fields behind properties, and those
' properties raise PropertyChanged when a set replaces the stored value, so bound views can
' refresh. Element order on the wire follows each member's Order value; strings left Nothing are
' omitted, while integer codes are always written.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System
Imports System.Diagnostics

Namespace MW
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RetailLevel2TransactionStatusInfo2", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.SerializableAttribute()>  _
    Partial Public Class RetailLevel2TransactionStatusInfo2
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each instance mirrors one status element in a reply. This holder receives any XML
        ''' elements the service sends that match no member of the contract, so they survive a
        ''' deserialize-then-serialize round trip. NonSerialized keeps the holder out of the binary
        ''' and SOAP formatters that the Serializable attribute enables; those formatters handle
        ''' only the named fields below.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the Serializable formatters read an older stream that lacks this
        ''' field, leaving it Nothing. Every String field here carries the attribute, but the
        ''' Integer fields do not, so that tolerance does not extend to them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReferenceIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrderNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TXDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApprovalStatusField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CardHolderField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AmountField As String
        
        ''' <summary>
        ''' Defaults to 0 when nothing assigns it. Because its property is marked IsRequired, a 0 is
        ''' still written to the XML and is never omitted.
        ''' </summary>
        Private TypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CardNumberField As String
        
        ''' <summary>
        ''' Integer code with the same default-0 and always-written behaviour as TypeField.
        ''' </summary>
        Private CardTypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AVSResponseField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CVResponseField As String
        
        ''' <summary>
        ''' Integer code without OptionalField. Its property is required on the wire, so it behaves
        ''' like TypeField.
        ''' </summary>
        Private POSEntryTypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustomerCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PurchaseOrderNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TaxAmountField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ExtDataField As String
        
        ''' <summary>
        ''' The data-contract serializer fills and reads this property itself. Unlike the data
        ''' properties, its setter stores the value without raising PropertyChanged.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ReferenceID has no Order, so the data-contract serializer writes it before every ordered
        ''' member. EmitDefaultValue false leaves the element out when the value is Nothing, so a
        ''' reader of the XML must treat a missing element and Nothing alike.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property ReferenceID() As String
            Get
                Return Me.ReferenceIDField
            End Get
            Set
                ' The guard compares references, not text. Assigning an equal string held in a
                ' different instance still stores it and raises PropertyChanged, while assigning
                ' the very same instance, or Nothing over Nothing, raises nothing. Every String
                ' setter in both status records uses this check.
                If (Object.ReferenceEquals(Me.ReferenceIDField, value) <> true) Then
                    Me.ReferenceIDField = value
                    Me.RaisePropertyChanged("ReferenceID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places this element second, after the unordered ReferenceID. The Order values 1
        ''' to 16 in this class fix the element sequence, so renumbering or reordering members
        ''' changes the XML the client reads and writes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property OrderNumber() As String
            Get
                Return Me.OrderNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OrderNumberField, value) <> true) Then
                    Me.OrderNumberField = value
                    Me.RaisePropertyChanged("OrderNumber")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Held as the raw string from the reply. No date parsing happens here, so any conversion,
        ''' and the handling of text that fails to parse, belongs to the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property TXDate() As String
            Get
                Return Me.TXDateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TXDateField, value) <> true) Then
                    Me.TXDateField = value
                    Me.RaisePropertyChanged("TXDate")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Also raw text. This class draws no approval decision from the value, so callers must
        ''' inspect its content themselves.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Property ApprovalStatus() As String
            Get
                Return Me.ApprovalStatusField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApprovalStatusField, value) <> true) Then
                    Me.ApprovalStatusField = value
                    Me.RaisePropertyChanged("ApprovalStatus")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Like the other optional strings, this is Nothing whenever the reply omits the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Property AuthCode() As String
            Get
                Return Me.AuthCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AuthCodeField, value) <> true) Then
                    Me.AuthCodeField = value
                    Me.RaisePropertyChanged("AuthCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property CardHolder() As String
            Get
                Return Me.CardHolderField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CardHolderField, value) <> true) Then
                    Me.CardHolderField = value
                    Me.RaisePropertyChanged("CardHolder")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Amounts travel as strings, so this class does no rounding or numeric checking. A value
        ''' such as "12.50" is stored and sent exactly as given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public Property Amount() As String
            Get
                Return Me.AmountField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AmountField, value) <> true) Then
                    Me.AmountField = value
                    Me.RaisePropertyChanged("Amount")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired true means the serializer always writes this element, even when it is 0.
        ''' Reading a reply that lacks the element throws a SerializationException rather than
        ''' quietly leaving 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=7)>  _
        Public Property Type() As Integer
            Get
                Return Me.TypeField
            End Get
            Set
                ' Integers compare by value here. Setting 3 when 3 is already stored raises no
                ' event, unlike the reference check used by the String properties.
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Returned as the service sends it. This class applies no masking or formatting of its
        ''' own.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public Property CardNumber() As String
            Get
                Return Me.CardNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CardNumberField, value) <> true) Then
                    Me.CardNumberField = value
                    Me.RaisePropertyChanged("CardNumber")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Same IsRequired rule as Type: an unset value goes out as 0, and a reply missing this
        ''' element fails deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=9)>  _
        Public Property CardType() As Integer
            Get
                Return Me.CardTypeField
            End Get
            Set
                If (Me.CardTypeField.Equals(value) <> true) Then
                    Me.CardTypeField = value
                    Me.RaisePropertyChanged("CardType")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Optional text. Together with CVResponse at Order 11, it sits between CardType and
        ''' POSEntryType, which pushes POSEntryType to Order 12 in this record.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public Property AVSResponse() As String
            Get
                Return Me.AVSResponseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AVSResponseField, value) <> true) Then
                    Me.AVSResponseField = value
                    Me.RaisePropertyChanged("AVSResponse")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public Property CVResponse() As String
            Get
                Return Me.CVResponseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CVResponseField, value) <> true) Then
                    Me.CVResponseField = value
                    Me.RaisePropertyChanged("CVResponse")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A required Integer at Order 12. Deserialization fails if the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=12)>  _
        Public Property POSEntryType() As Integer
            Get
                Return Me.POSEntryTypeField
            End Get
            Set
                If (Me.POSEntryTypeField.Equals(value) <> true) Then
                    Me.POSEntryTypeField = value
                    Me.RaisePropertyChanged("POSEntryType")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The members from Order 13 to 16 appear only in this record, not in the EBT status record
        ''' below.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public Property CustomerCode() As String
            Get
                Return Me.CustomerCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CustomerCodeField, value) <> true) Then
                    Me.CustomerCodeField = value
                    Me.RaisePropertyChanged("CustomerCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=14)>  _
        Public Property PurchaseOrderNumber() As String
            Get
                Return Me.PurchaseOrderNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PurchaseOrderNumberField, value) <> true) Then
                    Me.PurchaseOrderNumberField = value
                    Me.RaisePropertyChanged("PurchaseOrderNumber")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Tax is kept as text like Amount, with no arithmetic or validation in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public Property TaxAmount() As String
            Get
                Return Me.TaxAmountField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TaxAmountField, value) <> true) Then
                    Me.TaxAmountField = value
                    Me.RaisePropertyChanged("TaxAmount")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 16 makes this the last element. It is a single named string and is unrelated to
        ''' the ExtensionData holder above, which keeps elements that have no named member.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=16)>  _
        Public Property ExtData() As String
            Get
                Return Me.ExtDataField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ExtDataField, value) <> true) Then
                    Me.ExtDataField = value
                    Me.RaisePropertyChanged("ExtData")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' With no handler attached, VB's RaiseEvent does nothing. The setters therefore run
        ''' without error during deserialization and before any listener subscribes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter passes its own property name as a literal. If a property is renamed without
        ''' updating its literal, listeners are told a name that no longer exists. The method is
        ''' Protected, so derived classes can raise the event too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.SerializableAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RetailEBTStatusInfo1", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class RetailEBTStatusInfo1
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Status record whose first ten members, ReferenceID through CardType at Orders 0 to 9,
        ''' match the record above. It drops the AVS, CV, customer, purchase order, tax and ExtData
        ''' members, moves POSEntryType to Order 10 and adds EBTBasisType and EBTBalance. The two
        ''' classes share no base type, so code handling both must read each one separately. As
        ''' above, this holder keeps unknown reply elements and stays out of binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReferenceIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrderNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TXDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApprovalStatusField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CardHolderField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AmountField As String
        
        ''' <summary>
        ''' Integer fields in this record lack OptionalField, just as in the record above.
        ''' </summary>
        Private TypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CardNumberField As String
        
        Private CardTypeField As Integer
        
        Private POSEntryTypeField As Integer
        
        ''' <summary>
        ''' Integer code with no OptionalField. Its property is IsRequired, so it is always written
        ''' and must be present when a reply is read.
        ''' </summary>
        Private EBTBasisTypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EBTBalanceField As String
        
        ''' <summary>
        ''' Filled and read by the serializer. Setting it raises no PropertyChanged.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' As in the other status record, the unordered ReferenceID leads the XML and is omitted
        ''' when it is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property ReferenceID() As String
            Get
                Return Me.ReferenceIDField
            End Get
            Set
                ' The setter compares references, so an equal string held in a new instance still
                ' raises the event.
                If (Object.ReferenceEquals(Me.ReferenceIDField, value) <> true) Then
                    Me.ReferenceIDField = value
                    Me.RaisePropertyChanged("ReferenceID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property OrderNumber() As String
            Get
                Return Me.OrderNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OrderNumberField, value) <> true) Then
                    Me.OrderNumberField = value
                    Me.RaisePropertyChanged("OrderNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property TXDate() As String
            Get
                Return Me.TXDateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TXDateField, value) <> true) Then
                    Me.TXDateField = value
                    Me.RaisePropertyChanged("TXDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Property ApprovalStatus() As String
            Get
                Return Me.ApprovalStatusField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApprovalStatusField, value) <> true) Then
                    Me.ApprovalStatusField = value
                    Me.RaisePropertyChanged("ApprovalStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Property AuthCode() As String
            Get
                Return Me.AuthCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AuthCodeField, value) <> true) Then
                    Me.AuthCodeField = value
                    Me.RaisePropertyChanged("AuthCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property CardHolder() As String
            Get
                Return Me.CardHolderField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CardHolderField, value) <> true) Then
                    Me.CardHolderField = value
                    Me.RaisePropertyChanged("CardHolder")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A plain string with no numeric checks, matching Amount in the other record.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public Property Amount() As String
            Get
                Return Me.AmountField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AmountField, value) <> true) Then
                    Me.AmountField = value
                    Me.RaisePropertyChanged("Amount")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required Integer: it is written even when 0, and its absence on read throws.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=7)>  _
        Public Property Type() As Integer
            Get
                Return Me.TypeField
            End Get
            Set
                ' Value comparison: reassigning the current number raises nothing.
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public Property CardNumber() As String
            Get
                Return Me.CardNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CardNumberField, value) <> true) Then
                    Me.CardNumberField = value
                    Me.RaisePropertyChanged("CardNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=9)>  _
        Public Property CardType() As Integer
            Get
                Return Me.CardTypeField
            End Get
            Set
                If (Me.CardTypeField.Equals(value) <> true) Then
                    Me.CardTypeField = value
                    Me.RaisePropertyChanged("CardType")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' POSEntryType sits at Order 10 here, directly after CardType, because this record has no
        ''' AVS or CV members between them. The serializer matches members by name and Order within
        ''' each class, so each class keeps its own numbering.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=10)>  _
        Public Property POSEntryType() As Integer
            Get
                Return Me.POSEntryTypeField
            End Get
            Set
                If (Me.POSEntryTypeField.Equals(value) <> true) Then
                    Me.POSEntryTypeField = value
                    Me.RaisePropertyChanged("POSEntryType")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required Integer, written even when 0. A reply lacking it throws on deserialization, so
        ''' an unexpected reply shape shows up as an exception rather than a silent 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=11)>  _
        Public Property EBTBasisType() As Integer
            Get
                Return Me.EBTBasisTypeField
            End Get
            Set
                If (Me.EBTBasisTypeField.Equals(value) <> true) Then
                    Me.EBTBasisTypeField = value
                    Me.RaisePropertyChanged("EBTBasisType")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Order 12 makes the balance the last element. Like Amount, it is a plain string and is
        ''' Nothing when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public Property EBTBalance() As String
            Get
                Return Me.EBTBalanceField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EBTBalanceField, value) <> true) Then
                    Me.EBTBalanceField = value
                    Me.RaisePropertyChanged("EBTBalance")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' As in the record above, raising this event with no subscribers has no effect.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Listeners receive the literal name passed by each setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class ApplyTipRequest
        
        ''' <summary>
        ''' Because the message contract has IsWrapped false, no extra wrapper element is added.
        ''' This Body member is serialized directly as the SOAP body's child named ApplyTip in the
        ''' service's namespace, and the body's fields become that element's children in Order.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ApplyTip", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.ApplyTipRequestBody
        
        ''' <summary>
        ''' Lets a caller create the message first and assign Body afterwards. Body stays Nothing
        ''' until then.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given body reference, not a copy, so later changes the caller makes to that
        ''' body object are present when the message is sent.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.ApplyTipRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class ApplyTipRequestBody
        
        ''' <summary>
        ''' These are public fields rather than properties, so they raise no change notification.
        ''' EmitDefaultValue false drops any field left Nothing, so an unset field is absent from
        ''' the XML rather than sent as an empty element. In every request body here, strName,
        ''' strSiteId and strKey come first, at Orders 0 to 2.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        ''' <summary>
        ''' Like every field in this body it is a String, so nothing here checks its format or
        ''' confirms that it matches an existing transaction.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public strOriginalReferenceID As String
        
        ''' <summary>
        ''' Sent as text. There is no numeric parsing or range check, so a value such as "2.00" is
        ''' sent exactly as given, and an invalid value can only be rejected by the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strTipAmount As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Parameters map one to one onto fields in Order sequence. Because all of them are String,
        ''' swapping two arguments compiles without complaint and places values in the wrong
        ''' elements.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOriginalReferenceID As String, ByVal strTipAmount As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOriginalReferenceID = strOriginalReferenceID
            Me.strTipAmount = strTipAmount
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class ApplyTipResponse
        
        ''' <summary>
        ''' On reply, the SOAP body child named ApplyTipResponse is read into this member, again
        ''' without a wrapper element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ApplyTipResponse", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.ApplyTipResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the supplied body reference as is.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.ApplyTipResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class ApplyTipResponseBody
        
        ''' <summary>
        ''' Typed as RetailTransactionStatusInfo2, not either status record defined above. With
        ''' EmitDefaultValue false, a reply without this element leaves the member Nothing, so
        ''' callers must check it before reading members.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ApplyTipResult As RegitExpress1.MW.RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Used when building a response object directly. It stores the given status reference
        ''' unchanged.
        ''' </summary>
        Public Sub New(ByVal ApplyTipResult As RegitExpress1.MW.RetailTransactionStatusInfo2)
            MyBase.New
            Me.ApplyTipResult = ApplyTipResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class IssueBatchRequest
        
        ''' <summary>
        ''' This operation's body element is named IssueBatch and is written unwrapped, the same as
        ''' in ApplyTip.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueBatch", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueBatchRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the body reference. Until it is set by this constructor or directly, Body is
        ''' Nothing.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueBatchRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class IssueBatchRequestBody
        
        ''' <summary>
        ''' This body carries only the three leading fields, strName, strSiteId and strKey, in the
        ''' same Order 0 to 2 positions used by the other request bodies. No amount or reference is
        ''' sent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public strName As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public strSiteId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public strKey As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Three positional String parameters in field order. Their types give no protection
        ''' against swapped arguments.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class IssueBatchResponse
        
        ''' <summary>
        ''' Receives the unwrapped IssueBatchResponse element from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueBatchResponse", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueBatchResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueBatchResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class IssueBatchResponseBody
        
        ''' <summary>
        ''' Typed as RetailBatchStatusInfo2, unlike the tip and debit replies. It is Nothing when
        ''' the reply omits the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueBatchResult As RegitExpress1.MW.RetailBatchStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the batch status reference as given.
        ''' </summary>
        Public Sub New(ByVal IssueBatchResult As RegitExpress1.MW.RetailBatchStatusInfo2)
            MyBase.New
            Me.IssueBatchResult = IssueBatchResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class IssueDebitSaleRequest
        
        ''' <summary>
        ''' Sent as the unwrapped IssueDebitSale element. The body's thirteen fields become its
        ''' children.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueDebitSale", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueDebitSaleRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueDebitSaleRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class IssueDebitSaleRequestBody
        
        ''' <summary>
        ''' Thirteen String fields at Orders 0 to 12. Each one left Nothing is omitted from the
        ''' request, so a caller sends only the elements it assigns.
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
        ''' Amount as text, with no parsing or rounding in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public strAmount As String
        
        ''' <summary>
        ''' Placed into the XML verbatim. Nothing in this class encodes, trims or masks the value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public strTrackData As String
        
        ''' <summary>
        ''' Also sent exactly as the caller supplies it, with no transformation here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strPINBlock As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strKeySerialNumber As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strCardHolder As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strSurchargeDetail As String
        
        ''' <summary>
        ''' Free-form text, like the surcharge detail before it. Any structure inside it is left to
        ''' the caller and the service.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public strCashbackInfo As String
        
        ''' <summary>
        ''' This is a String, not a Boolean, so the caller must supply the exact text the service
        ''' accepts. Leaving it Nothing omits the element entirely.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public strAllowDuplicates As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=12)>  _
        Public strRegisterNum As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Thirteen positional String parameters in Order sequence. Since none differs in type,
        ''' argument order is the only thing that keeps, for example, the amount out of the
        ''' order-number element.
        ''' </summary>
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strTrackData As String, ByVal strPINBlock As String, ByVal strKeySerialNumber As String, ByVal strCardHolder As String, ByVal strSurchargeDetail As String, ByVal strCashbackInfo As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strTrackData = strTrackData
            Me.strPINBlock = strPINBlock
            Me.strKeySerialNumber = strKeySerialNumber
            Me.strCardHolder = strCardHolder
            Me.strSurchargeDetail = strSurchargeDetail
            Me.strCashbackInfo = strCashbackInfo
            Me.strAllowDuplicates = strAllowDuplicates
            Me.strRegisterNum = strRegisterNum
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class IssueDebitSaleResponse
        
        ''' <summary>
        ''' Reads the unwrapped IssueDebitSaleResponse element from the reply.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueDebitSaleResponse", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueDebitSaleResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueDebitSaleResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class IssueDebitSaleResponseBody
        
        ''' <summary>
        ''' Shares the RetailTransactionStatusInfo2 result type with ApplyTip, so one routine can
        ''' read either reply. It is Nothing when the reply omits the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public IssueDebitSaleResult As RegitExpress1.MW.RetailTransactionStatusInfo2
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal IssueDebitSaleResult As RegitExpress1.MW.RetailTransactionStatusInfo2)
            MyBase.New
            Me.IssueDebitSaleResult = IssueDebitSaleResult
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public Class IssueEncryptedDebitSaleMagensa10Request
        
        ''' <summary>
        ''' Request wrapper for the encrypted debit sale operation. Its body element takes the
        ''' operation name given in this attribute and, like the other requests, is written without
        ''' a wrapper.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="IssueEncryptedDebitSaleMagensa10", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail", Order:=0)>  _
        Public Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagensa10RequestBody
        
        ''' <summary>
        ''' Parameterless form. Body must be assigned before the message is sent.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the caller's body reference, so edits made to that body after construction are
        ''' included in the message.
        ''' </summary>
        Public Sub New(ByVal Body As RegitExpress1.MW.IssueEncryptedDebitSaleMagensa10RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    
    ' Holds the request and reply message types a WCF client uses for encrypted debit sales and a
    ' level-2 sale against a card transaction service. A caller fills a request body, either field by
    ' field after the empty constructor or through the all-fields constructor, and wraps it in the
    ' matching request message. WCF then writes that body as the SOAP body element, using the name and
    ' namespace given on the wrapper's body member. Replies come back the same way, as a response
    ' message whose body holds one result field with the transaction status. The types share no state;
    ' each object is plain data that serialization reads in a fixed member order.
    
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

    
    ' Defines the SOAP message types for retail card sales: request bodies for encrypted single-track,
    ' encrypted three-track and masked three-track card data, plus response bodies that carry a
    ' RetailTransactionStatusInfo2. Each request or response class is an unwrapped message contract
    ' whose only member, Body, becomes the single element inside the SOAP body, and that element is
    ' named after the operation. Each Body class is a data contract whose String fields are written in
    ' ascending Order and left out entirely when they are Nothing. Callers fill a body, either field
    ' by field or through the full constructor, then wrap it in its message class before the service
    ' client sends it.
    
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
    
    
    ' Defines the SOAP message shapes for six keyed-card gateway operations: an EBT balance check, an
    ' EBT cash-benefit sale, a food-stamp sale, a food-stamp refund, a forced authorization and a
    ' level-2 sale. Message-contract wrapper classes hold a single Body field. Data-contract body
    ' classes turn their public fields into child elements, in ascending Order. A caller fills a
    ' request body, either through its full constructor or field by field after the empty one, and
    ' places it in a wrapper. WCF then writes it unwrapped into the SOAP body under the operation's
    ' element name. Responses come back the same way, with the gateway's result object in the response
    ' body's single field. No class here checks, trims or formats a value: each request field goes out
    ' as the string it holds, and a field left Nothing is left out of the message.
    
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
    
    ''' <summary>
    ''' Status record returned by the sale, pre-authorisation, tip and refund replies. It carries the
    ''' members of RetailLevel2TransactionStatusInfo2 without the three level-2 fields (customer code,
    ''' purchase order number and tax amount), in the same order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RetailTransactionStatusInfo2", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.SerializableAttribute()>  _
    Partial Public Class RetailTransactionStatusInfo2
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReferenceIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrderNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TXDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApprovalStatusField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CardHolderField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AmountField As String
        
        Private TypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CardNumberField As String
        
        Private CardTypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AVSResponseField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CVResponseField As String
        
        Private POSEntryTypeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ExtDataField As String
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false)>  _
        Public Property ReferenceID() As String
            Get
                Return Me.ReferenceIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ReferenceIDField, value) <> true) Then
                    Me.ReferenceIDField = value
                    Me.RaisePropertyChanged("ReferenceID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public Property OrderNumber() As String
            Get
                Return Me.OrderNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OrderNumberField, value) <> true) Then
                    Me.OrderNumberField = value
                    Me.RaisePropertyChanged("OrderNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public Property TXDate() As String
            Get
                Return Me.TXDateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TXDateField, value) <> true) Then
                    Me.TXDateField = value
                    Me.RaisePropertyChanged("TXDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public Property ApprovalStatus() As String
            Get
                Return Me.ApprovalStatusField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApprovalStatusField, value) <> true) Then
                    Me.ApprovalStatusField = value
                    Me.RaisePropertyChanged("ApprovalStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public Property AuthCode() As String
            Get
                Return Me.AuthCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AuthCodeField, value) <> true) Then
                    Me.AuthCodeField = value
                    Me.RaisePropertyChanged("AuthCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public Property CardHolder() As String
            Get
                Return Me.CardHolderField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CardHolderField, value) <> true) Then
                    Me.CardHolderField = value
                    Me.RaisePropertyChanged("CardHolder")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public Property Amount() As String
            Get
                Return Me.AmountField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AmountField, value) <> true) Then
                    Me.AmountField = value
                    Me.RaisePropertyChanged("Amount")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=7)>  _
        Public Property Type() As Integer
            Get
                Return Me.TypeField
            End Get
            Set
                If (Me.TypeField.Equals(value) <> true) Then
                    Me.TypeField = value
                    Me.RaisePropertyChanged("Type")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public Property CardNumber() As String
            Get
                Return Me.CardNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CardNumberField, value) <> true) Then
                    Me.CardNumberField = value
                    Me.RaisePropertyChanged("CardNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=9)>  _
        Public Property CardType() As Integer
            Get
                Return Me.CardTypeField
            End Get
            Set
                If (Me.CardTypeField.Equals(value) <> true) Then
                    Me.CardTypeField = value
                    Me.RaisePropertyChanged("CardType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=10)>  _
        Public Property AVSResponse() As String
            Get
                Return Me.AVSResponseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AVSResponseField, value) <> true) Then
                    Me.AVSResponseField = value
                    Me.RaisePropertyChanged("AVSResponse")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=11)>  _
        Public Property CVResponse() As String
            Get
                Return Me.CVResponseField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CVResponseField, value) <> true) Then
                    Me.CVResponseField = value
                    Me.RaisePropertyChanged("CVResponse")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true, Order:=12)>  _
        Public Property POSEntryType() As Integer
            Get
                Return Me.POSEntryTypeField
            End Get
            Set
                If (Me.POSEntryTypeField.Equals(value) <> true) Then
                    Me.POSEntryTypeField = value
                    Me.RaisePropertyChanged("POSEntryType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=13)>  _
        Public Property ExtData() As String
            Get
                Return Me.ExtDataField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ExtDataField, value) <> true) Then
                    Me.ExtDataField = value
                    Me.RaisePropertyChanged("ExtData")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Status record of the batch reply (IssueBatchResult). No caller reads a member of it, so it
    ''' holds only what every status record has: the extension data that keeps the reply elements
    ''' and the PropertyChanged event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RetailBatchStatusInfo2", [Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail"),  _
     System.SerializableAttribute()>  _
    Partial Public Class RetailBatchStatusInfo2
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Body of the swiped pre-authorisation request that IssueSwipedPreAuthRequest wraps: the fields
    ''' of the swiped sale bodies without the level-2 ones.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://merchantwarehouse.com/MerchantWARE/Client3_1/TransactionRetail")>  _
    Public Class IssueSwipedPreAuthRequestBody
        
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
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=6)>  _
        Public strAllowDuplicates As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=7)>  _
        Public strRegisterNum As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=8)>  _
        Public strTransactionId As String
        
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=9)>  _
        Public strEntryMode As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal strName As String, ByVal strSiteId As String, ByVal strKey As String, ByVal strOrderNumber As String, ByVal strAmount As String, ByVal strTrackData As String, ByVal strAllowDuplicates As String, ByVal strRegisterNum As String, ByVal strTransactionId As String, ByVal strEntryMode As String)
            MyBase.New
            Me.strName = strName
            Me.strSiteId = strSiteId
            Me.strKey = strKey
            Me.strOrderNumber = strOrderNumber
            Me.strAmount = strAmount
            Me.strTrackData = strTrackData
            Me.strAllowDuplicates = strAllowDuplicates
            Me.strRegisterNum = strRegisterNum
            Me.strTransactionId = strTransactionId
            Me.strEntryMode = strEntryMode
        End Sub
    End Class
    
End Namespace
