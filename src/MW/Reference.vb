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
    
End Namespace
