' Defines the data classes that XmlSerializer maps to and from the rating XML namespace declared
' on each type, so that a residence rating response can be read into objects or written back out.
' AutoRatingType holds one ResidencePackType. That class groups two RiskCurrentAddressRecords
' blocks, one ADPInsuranceScoreResult and one RiskPropertyRecords block. These in turn hold record
' arrays, scoring models, messages and attribute groups. Every class keeps each value in a private
' backing field, and every setter raises PropertyChanged after storing the value, so bound views
' see every assignment. Optional value-type elements are paired with an XmlIgnore'd Specified flag
' that the caller must keep in step with the value.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

#Region " Rating Xml Namespace: urn:lnrisk:ws:wsinsurancerules:ruleplan "

    ''' <summary>
    ''' The XmlType namespace puts this type's elements in the versioned ruleplan namespace, so
    ''' input whose elements use any other namespace URI will not bind to these properties.
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class RiskCurrentAddressRecords
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' An Integer cannot be Nothing, so it defaults to 0; whether the count was present in the
        ''' XML is tracked separately by recordCountFieldSpecified.
        ''' </summary>
        Private recordCountField As Integer

        ''' <summary>
        ''' Set to True by XmlSerializer when a RecordCount element was read, and checked by it
        ''' before writing one.
        ''' </summary>
        Private recordCountFieldSpecified As Boolean

        ''' <summary>
        ''' Stays Nothing when the XML has no Records element; callers must null-check before
        ''' looping.
        ''' </summary>
        Private recordsField() As RMPCurrentAddressRecord

        Public Property RecordCount() As Integer
            Get
                Return Me.recordCountField
            End Get
            Set(ByVal value As Integer)
                Me.recordCountField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' because there is no comparison before raising.
                Me.RaisePropertyChanged("RecordCount")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML itself, while XmlSerializer still uses the name
        ''' suffix to decide whether RecordCount is written. For example, RecordCount = 3 with
        ''' RecordCountSpecified = False produces no RecordCount element, so code that builds these
        ''' objects must set both.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property RecordCountSpecified() As Boolean
            Get
                Return Me.recordCountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.recordCountFieldSpecified = value
                Me.RaisePropertyChanged("RecordCountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' The array is written as a Records wrapper element holding one Record child per entry.
        ''' With IsNullable False, Nothing entries are skipped instead of being written as nil
        ''' elements, and a Nothing array omits the wrapper entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Record", IsNullable:=False)>
        Public Property Records() As RMPCurrentAddressRecord()
            Get
                Return Me.recordsField
            End Get
            Set(ByVal value As RMPCurrentAddressRecord())
                ' Only the array reference is stored, so changing elements inside the array later
                ' raises no PropertyChanged; assign a new array to notify listeners.
                Me.recordsField = value
                Me.RaisePropertyChanged("Records")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so derived classes can raise the event for their own properties; it takes the
        ''' property name as a plain string, which must match the property's name for bindings to
        ''' refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In VB, RaiseEvent does nothing when no handler is attached, so no null check is
            ' needed before raising.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Has the same shape and Specified rules as RiskCurrentAddressRecords, except that the Record
    ''' items are RMPPropertyRecord.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class RiskPropertyRecords
        Implements System.ComponentModel.INotifyPropertyChanged

        Private recordCountField As Integer

        Private recordCountFieldSpecified As Boolean

        Private recordsField() As RMPPropertyRecord

        Public Property RecordCount() As Integer
            Get
                Return Me.recordCountField
            End Get
            Set(ByVal value As Integer)
                Me.recordCountField = value
                Me.RaisePropertyChanged("RecordCount")
            End Set
        End Property

        ''' <summary>
        ''' As with the address block, RecordCount is only written when this flag is True, and
        ''' deserialization sets it only when the element was present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property RecordCountSpecified() As Boolean
            Get
                Return Me.recordCountFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.recordCountFieldSpecified = value
                Me.RaisePropertyChanged("RecordCountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Records becomes a wrapper element of Record children; Nothing entries in the array are
        ''' not written.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Record", IsNullable:=False)>
        Public Property Records() As RMPPropertyRecord()
            Get
                Return Me.recordsField
            End Get
            Set(ByVal value As RMPPropertyRecord())
                Me.recordsField = value
                Me.RaisePropertyChanged("Records")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds one current-address record: a match flag with its Specified companion, the residency
    ''' length as text, and an AddressType element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class RMPCurrentAddressRecord
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Because a Boolean defaults to False, this value alone cannot tell "not matched" from
        ''' "not reported"; read CurrentAddressMatchedSpecified first.
        ''' </summary>
        Private currentAddressMatchedField As Boolean

        ''' <summary>
        ''' True only when the CurrentAddressMatched element was read or set by code; when False the
        ''' match element is not written.
        ''' </summary>
        Private currentAddressMatchedFieldSpecified As Boolean

        ''' <summary>
        ''' Kept as the raw string from the XML; nothing in this class parses or checks it, so any
        ''' numeric use needs the caller's own conversion.
        ''' </summary>
        Private lengthOfResidencyField As String

        Private addressField As AddressType

        Public Property CurrentAddressMatched() As Boolean
            Get
                Return Me.currentAddressMatchedField
            End Get
            Set(ByVal value As Boolean)
                Me.currentAddressMatchedField = value
                Me.RaisePropertyChanged("CurrentAddressMatched")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore'd companion flag; for example, CurrentAddressMatched = True with this flag
        ''' False writes no match element at all.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property CurrentAddressMatchedSpecified() As Boolean
            Get
                Return Me.currentAddressMatchedFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.currentAddressMatchedFieldSpecified = value
                Me.RaisePropertyChanged("CurrentAddressMatchedSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Raises PropertyChanged under the name "LengthOfResidency", which matches this property.
        ''' </summary>
        Public Property LengthOfResidency() As String
            Get
                Return Me.lengthOfResidencyField
            End Get
            Set(ByVal value As String)
                Me.lengthOfResidencyField = value
                Me.RaisePropertyChanged("LengthOfResidency")
            End Set
        End Property

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(ByVal value As AddressType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A message entry made of three strings; no Specified flags are needed because a Nothing
    ''' string element is simply left out of the written XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsuranceScoreMessage
        Implements System.ComponentModel.INotifyPropertyChanged

        Private messageTypeField As String

        Private codeField As String

        Private descriptionField As String

        ''' <summary>
        ''' Holds the message type exactly as received; nothing in this class restricts it to a
        ''' fixed set of values.
        ''' </summary>
        Public Property MessageType() As String
            Get
                Return Me.messageTypeField
            End Get
            Set(ByVal value As String)
                Me.messageTypeField = value
                Me.RaisePropertyChanged("MessageType")
            End Set
        End Property

        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As String)
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As String)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A named group of attributes; DataSource and EndDataSource are plain strings that bracket the
    ''' Attributes array in the class, and nothing here checks that they match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsScoreAttributeGroup
        Implements System.ComponentModel.INotifyPropertyChanged

        Private dataSourceField As String

        Private attributesField() As NameValuePair

        Private endDataSourceField As String

        Public Property DataSource() As String
            Get
                Return Me.dataSourceField
            End Get
            Set(ByVal value As String)
                Me.dataSourceField = value
                Me.RaisePropertyChanged("DataSource")
            End Set
        End Property

        ''' <summary>
        ''' Written as an Attributes wrapper with one Attribute child per NameValuePair; Nothing
        ''' entries are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Attribute", IsNullable:=False)>
        Public Property Attributes() As NameValuePair()
            Get
                Return Me.attributesField
            End Get
            Set(ByVal value As NameValuePair())
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property

        Public Property EndDataSource() As String
            Get
                Return Me.endDataSourceField
            End Get
            Set(ByVal value As String)
                Me.endDataSourceField = value
                Me.RaisePropertyChanged("EndDataSource")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' One scoring model's result. None of its members carries an Order, so it is not under
    ''' XmlSerializer's rule that once any member of a class is ordered, all serialized members must
    ''' be.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsuranceScoringModelResult
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idField As String

        Private nameField As String

        Private descriptionField As String

        Private scoreField As String

        Private messagesField() As InsuranceScoreMessage

        Private attributesField() As NameValuePair

        Private attributeGroupsField() As InsScoreAttributeGroup

        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set(ByVal value As String)
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As String)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        ''' <summary>
        ''' Score is kept as a string, so a value such as "712" stays text; comparing or summing
        ''' scores needs an explicit conversion by the caller.
        ''' </summary>
        Public Property Score() As String
            Get
                Return Me.scoreField
            End Get
            Set(ByVal value As String)
                Me.scoreField = value
                Me.RaisePropertyChanged("Score")
            End Set
        End Property

        ''' <summary>
        ''' Messages here are InsuranceScoreMessage items under Message elements, separate from the
        ''' report-level messages on ADPInsuranceScoreResult.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)>
        Public Property Messages() As InsuranceScoreMessage()
            Get
                Return Me.messagesField
            End Get
            Set(ByVal value As InsuranceScoreMessage())
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        ''' <summary>
        ''' Uses the same Attribute item name as InsScoreAttributeGroup.Attributes, so flat model
        ''' attributes and grouped ones share one element shape.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Attribute", IsNullable:=False)>
        Public Property Attributes() As NameValuePair()
            Get
                Return Me.attributesField
            End Get
            Set(ByVal value As NameValuePair())
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property

        ''' <summary>
        ''' Each AttributeGroup child is one InsScoreAttributeGroup; a Nothing array leaves out the
        ''' AttributeGroups wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("AttributeGroup", IsNullable:=False)>
        Public Property AttributeGroups() As InsScoreAttributeGroup()
            Get
                Return Me.attributeGroupsField
            End Get
            Set(ByVal value As InsScoreAttributeGroup())
                Me.attributeGroupsField = value
                Me.RaisePropertyChanged("AttributeGroups")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Uses explicit Order values 0 to 4 on every serialized member. Any property added to this
    ''' class must also get an Order, or XmlSerializer will fail when it builds a serializer for the
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ADPInsuranceScoreResult
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idField As String

        Private orderIdField As String

        Private referenceNumberField As String

        Private modelsField() As InsuranceScoringModelResult

        ''' <summary>
        ''' Report-level messages use InsuranceReportMessage, a different element type from the
        ''' per-model InsuranceScoreMessage.
        ''' </summary>
        Private messagesField() As InsuranceReportMessage

        ''' <summary>
        ''' Order 0 makes Id the first element written for this type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set(ByVal value As String)
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property OrderId() As String
            Get
                Return Me.orderIdField
            End Get
            Set(ByVal value As String)
                Me.orderIdField = value
                Me.RaisePropertyChanged("OrderId")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property ReferenceNumber() As String
            Get
                Return Me.referenceNumberField
            End Get
            Set(ByVal value As String)
                Me.referenceNumberField = value
                Me.RaisePropertyChanged("ReferenceNumber")
            End Set
        End Property

        ''' <summary>
        ''' For array properties, Order goes on XmlArrayAttribute because an XmlElement attribute
        ''' cannot be combined with XmlArrayItem on the same member; this fixes Models as the fourth
        ''' element, after Id, OrderId and ReferenceNumber.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=3),
        System.Xml.Serialization.XmlArrayItemAttribute("Model", IsNullable:=False)>
        Public Property Models() As InsuranceScoringModelResult()
            Get
                Return Me.modelsField
            End Get
            Set(ByVal value As InsuranceScoringModelResult())
                Me.modelsField = value
                Me.RaisePropertyChanged("Models")
            End Set
        End Property

        ''' <summary>
        ''' Order 4 places the Messages wrapper after Models, making it the last element written for
        ''' this type.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=4),
        System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)>
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set(ByVal value As InsuranceReportMessage())
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Top of this object tree: it holds a single Residence element, and its Order 0 keeps the
    ''' class within the all-or-none ordering rule.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
    System.SerializableAttribute(),
    System.Diagnostics.DebuggerStepThroughAttribute(),
    System.ComponentModel.DesignerCategoryAttribute("code"),
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class AutoRatingType
        Implements System.ComponentModel.INotifyPropertyChanged

        Private residenceField As ResidencePackType

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Residence() As ResidencePackType
            Get
                Return Me.residenceField
            End Get
            Set(ByVal value As ResidencePackType)
                Me.residenceField = value
                Me.RaisePropertyChanged("Residence")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same pattern as the other classes: it raises the event only after the field has been
        ''' updated, so handlers reading Residence see the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' The shorter attribute names here (GeneratedCode, DebuggerStepThrough, XmlType) resolve to
    ''' the same attribute classes as the Attribute-suffixed forms used above, so serialization
    ''' behaves the same way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
   System.SerializableAttribute(),
   System.Diagnostics.DebuggerStepThrough(),
   System.ComponentModel.DesignerCategory("code"),
   System.Xml.Serialization.XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ResidencePackType
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The current-address block, written first because of Order 0.
        ''' </summary>
        Private currentAddressField As RiskCurrentAddressRecords

        ''' <summary>
        ''' Typed as RiskCurrentAddressRecords like CurrentAddress, so the residency length element
        ''' carries the same RecordCount and Records of RMPCurrentAddressRecord; each record's
        ''' LengthOfResidency string is where the length itself is held.
        ''' </summary>
        Private lengthOfResidencyField As RiskCurrentAddressRecords

        ''' <summary>
        ''' Homeownership reuses the scoring result shape, so its data comes back as models, scores,
        ''' attributes and messages, not as a single flag.
        ''' </summary>
        Private homeownershipField As ADPInsuranceScoreResult

        ''' <summary>
        ''' Parking type and capacity come as property records, the only RiskPropertyRecords block
        ''' in this class.
        ''' </summary>
        Private parkingTypeCapacityField As RiskPropertyRecords

        ''' <summary>
        ''' Order 0 through 3 on these four properties fixes the element sequence as CurrentAddress,
        ''' LengthOfResidency, Homeownership, ParkingTypeCapacity; any new member needs its own
        ''' Order value.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(Order:=0)>
        Public Property CurrentAddress() As RiskCurrentAddressRecords
            Get
                Return Me.currentAddressField
            End Get
            Set(ByVal value As RiskCurrentAddressRecords)
                Me.currentAddressField = value
                Me.RaisePropertyChanged("CurrentAddress")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(Order:=1)>
        Public Property LengthOfResidency() As RiskCurrentAddressRecords
            Get
                Return Me.lengthOfResidencyField
            End Get
            Set(ByVal value As RiskCurrentAddressRecords)
                Me.lengthOfResidencyField = value
                Me.RaisePropertyChanged("LengthOfResidency")
            End Set
        End Property

        <System.Xml.Serialization.XmlElement(Order:=2)>
        Public Property Homeownership() As ADPInsuranceScoreResult
            Get
                Return Me.homeownershipField
            End Get
            Set(ByVal value As ADPInsuranceScoreResult)
                Me.homeownershipField = value
                Me.RaisePropertyChanged("Homeownership")
            End Set
        End Property

        ''' <summary>
        ''' A Nothing value here leaves out the ParkingTypeCapacity element, so readers of a
        ''' response must null-check before using RecordCount or Records.
        ''' </summary>
        <System.Xml.Serialization.XmlElement(Order:=3)>
        Public Property ParkingTypeCapacity() As RiskPropertyRecords
            Get
                Return Me.parkingTypeCapacityField
            End Get
            Set(ByVal value As RiskPropertyRecords)
                Me.parkingTypeCapacityField = value
                Me.RaisePropertyChanged("ParkingTypeCapacity")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared notification path for all four setters; the argument must be the exact property
        ''' name for bindings to refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

#End Region

End Namespace
