' Defines data classes for insurance policy and vehicle records in the ruleplan XML namespace,
' shaped for System.Xml.Serialization.XmlSerializer to read and write. Each class keeps one
' private backing field per XML element or attribute. Each public property setter stores the value
' and then raises PropertyChanged with the property's name, so bound listeners see every
' assignment. Optional value-type elements use a paired Boolean XxxSpecified property marked
' XmlIgnore: the serializer writes the element only when the flag is True, and sets the flag when
' it reads the element. InsurancePolicy holds an array of PolicyHolder items, and ResultVehicle
' nests other ruleplan types such as VehicleFieldStatusIndicator and arrays of
' InsuranceReportMessage.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' XmlType puts this class's schema type in the ruleplan namespace as a named type, so its
    ''' elements are read and written in that namespace. XmlSerializer emits child elements in the
    ''' order the properties are declared below, so moving a property changes the element order in
    ''' the output. DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsurancePolicy
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' String-backed elements have no Specified flag. When the field is Nothing, the serializer
        ''' omits the element; when it holds an empty string, an empty element is written.
        ''' </summary>
        Private quoteBackField As String

        Private classificationField As String

        Private policyNumberField As String

        ''' <summary>
        ''' Holds an enum value whose default is the enum's zero member. Without the flag below, an
        ''' unset field could not be told apart from a real zero value.
        ''' </summary>
        Private policyTypeField As PolicyTypeDefn

        ''' <summary>
        ''' Backs PolicyTypeSpecified. It defaults to False, so a new instance writes no PolicyType
        ''' element until this is set to True.
        ''' </summary>
        Private policyTypeFieldSpecified As Boolean

        Private issuerField As String

        ''' <summary>
        ''' Date fields here have no Specified flag, so the serializer always writes them. An
        ''' instance that never had StartDate assigned writes Date.MinValue, 0001-01-01T00:00:00,
        ''' rather than omitting the element.
        ''' </summary>
        Private startDateField As Date

        Private endDateField As Date

        Private unitNumberField As String

        Private groupSequenceNumberField As String

        Private policyInceptionDateField As Date

        Private policyHolderLapseField As String

        Private policyLapseDateField As Date

        Private lapseCounterField As String

        Private policyLastCancelDateField As Date

        Private supressSubjectIndicatorField As String

        ''' <summary>
        ''' Backs the wrapped PolicyHolders list. Nothing means no wrapper element is written, while
        ''' a zero-length array still produces an empty wrapper element.
        ''' </summary>
        Private policyHoldersField() As PolicyHolder

        Private policyStatusField As PolicyStatusEnum

        Private policyStatusFieldSpecified As Boolean

        Private issuerIdField As String

        Private insuranceTypeField As String

        Private naicCodeField As String

        Private riskTypeField As String

        ''' <summary>
        ''' For Boolean elements, False is both the default and a legal value. The paired Specified
        ''' field is what decides whether the element appears at all.
        ''' </summary>
        Private consumerStatementIndicatorField As Boolean

        Private consumerStatementIndicatorFieldSpecified As Boolean

        Private consumerContributionIndicatorField As Boolean

        Private consumerContributionIndicatorFieldSpecified As Boolean

        Private policyPremiumField As String

        Private premiumPaymentPlanField As String

        Private premiumMethodOfPaymentField As String

        ''' <summary>
        ''' Backs the policyId XML attribute rather than a child element. See the attribute mapping
        ''' on the property.
        ''' </summary>
        Private policyIdField As String

        ''' <summary>
        ''' Each setter raises PropertyChanged unconditionally, without comparing the old and new
        ''' values. Assigning the same value twice therefore notifies listeners twice. The
        ''' deserializer also goes through these setters, so events can fire while an object is
        ''' being read from XML.
        ''' </summary>
        Public Property QuoteBack() As String
            Get
                Return Me.quoteBackField
            End Get
            Set(value As String)
                Me.quoteBackField = value
                Me.RaisePropertyChanged("QuoteBack")
            End Set
        End Property

        Public Property Classification() As String
            Get
                Return Me.classificationField
            End Get
            Set(value As String)
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set(value As String)
                Me.policyNumberField = value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        ''' <summary>
        ''' Assigning PolicyType does not touch PolicyTypeSpecified. A caller that sets only this
        ''' property gets no PolicyType element in the serialized output.
        ''' </summary>
        Public Property PolicyType() As PolicyTypeDefn
            Get
                Return Me.policyTypeField
            End Get
            Set(value As PolicyTypeDefn)
                Me.policyTypeField = value
                Me.RaisePropertyChanged("PolicyType")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag from becoming its own element. XmlSerializer matches it to
        ''' PolicyType by the name suffix "Specified". On write, True means the PolicyType element
        ''' is emitted. On read, the flag becomes True only when the element is present in the
        ''' input.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PolicyTypeSpecified() As Boolean
            Get
                Return Me.policyTypeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.policyTypeFieldSpecified = value
                Me.RaisePropertyChanged("PolicyTypeSpecified")
            End Set
        End Property

        Public Property Issuer() As String
            Get
                Return Me.issuerField
            End Get
            Set(value As String)
                Me.issuerField = value
                Me.RaisePropertyChanged("Issuer")
            End Set
        End Property

        ''' <summary>
        ''' Because Date is a value type with no Specified pair, reading XML that lacks this element
        ''' leaves the property at Date.MinValue. Callers cannot tell a missing date from that
        ''' value.
        ''' </summary>
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set(value As Date)
                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property

        Public Property EndDate() As Date
            Get
                Return Me.endDateField
            End Get
            Set(value As Date)
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property

        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set(value As String)
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        Public Property GroupSequenceNumber() As String
            Get
                Return Me.groupSequenceNumberField
            End Get
            Set(value As String)
                Me.groupSequenceNumberField = value
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property

        Public Property PolicyInceptionDate() As Date
            Get
                Return Me.policyInceptionDateField
            End Get
            Set(value As Date)
                Me.policyInceptionDateField = value
                Me.RaisePropertyChanged("PolicyInceptionDate")
            End Set
        End Property

        Public Property PolicyHolderLapse() As String
            Get
                Return Me.policyHolderLapseField
            End Get
            Set(value As String)
                Me.policyHolderLapseField = value
                Me.RaisePropertyChanged("PolicyHolderLapse")
            End Set
        End Property

        Public Property PolicyLapseDate() As Date
            Get
                Return Me.policyLapseDateField
            End Get
            Set(value As Date)
                Me.policyLapseDateField = value
                Me.RaisePropertyChanged("PolicyLapseDate")
            End Set
        End Property

        ''' <summary>
        ''' The schema type is nonNegativeInteger, but the value is kept as a String, so the element
        ''' text passes through as written. Callers must parse it themselves if they need a number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")> _
        Public Property LapseCounter() As String
            Get
                Return Me.lapseCounterField
            End Get
            Set(value As String)
                Me.lapseCounterField = value
                Me.RaisePropertyChanged("LapseCounter")
            End Set
        End Property

        Public Property PolicyLastCancelDate() As Date
            Get
                Return Me.policyLastCancelDateField
            End Get
            Set(value As Date)
                Me.policyLastCancelDateField = value
                Me.RaisePropertyChanged("PolicyLastCancelDate")
            End Set
        End Property

        Public Property SupressSubjectIndicator() As String
            Get
                Return Me.supressSubjectIndicatorField
            End Get
            Set(value As String)
                Me.supressSubjectIndicatorField = value
                Me.RaisePropertyChanged("SupressSubjectIndicator")
            End Set
        End Property

        ''' <summary>
        ''' Serializes as a PolicyHolders wrapper element with one PolicyHolder child per array
        ''' entry. For example, an array of two holders writes two PolicyHolder children. IsNullable
        ''' False means Nothing entries are not written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("PolicyHolder", IsNullable:=False)> _
        Public Property PolicyHolders() As PolicyHolder()
            Get
                Return Me.policyHoldersField
            End Get
            Set(value As PolicyHolder())
                Me.policyHoldersField = value
                Me.RaisePropertyChanged("PolicyHolders")
            End Set
        End Property

        ''' <summary>
        ''' This enum element is emitted only when PolicyStatusSpecified is True. With the flag
        ''' False, its value is ignored on write.
        ''' </summary>
        Public Property PolicyStatus() As PolicyStatusEnum
            Get
                Return Me.policyStatusField
            End Get
            Set(value As PolicyStatusEnum)
                Me.policyStatusField = value
                Me.RaisePropertyChanged("PolicyStatus")
            End Set
        End Property

        ''' <summary>
        ''' This flag pairs with PolicyStatus in the same way PolicyTypeSpecified pairs with
        ''' PolicyType. It must be set to True explicitly for the status to be serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PolicyStatusSpecified() As Boolean
            Get
                Return Me.policyStatusFieldSpecified
            End Get
            Set(value As Boolean)
                Me.policyStatusFieldSpecified = value
                Me.RaisePropertyChanged("PolicyStatusSpecified")
            End Set
        End Property

        Public Property IssuerId() As String
            Get
                Return Me.issuerIdField
            End Get
            Set(value As String)
                Me.issuerIdField = value
                Me.RaisePropertyChanged("IssuerId")
            End Set
        End Property

        Public Property InsuranceType() As String
            Get
                Return Me.insuranceTypeField
            End Get
            Set(value As String)
                Me.insuranceTypeField = value
                Me.RaisePropertyChanged("InsuranceType")
            End Set
        End Property

        Public Property NaicCode() As String
            Get
                Return Me.naicCodeField
            End Get
            Set(value As String)
                Me.naicCodeField = value
                Me.RaisePropertyChanged("NaicCode")
            End Set
        End Property

        Public Property RiskType() As String
            Get
                Return Me.riskTypeField
            End Get
            Set(value As String)
                Me.riskTypeField = value
                Me.RaisePropertyChanged("RiskType")
            End Set
        End Property

        ''' <summary>
        ''' This value is written only when ConsumerStatementIndicatorSpecified is True. A False
        ''' value with the flag set writes an element containing false.
        ''' </summary>
        Public Property ConsumerStatementIndicator() As Boolean
            Get
                Return Me.consumerStatementIndicatorField
            End Get
            Set(value As Boolean)
                Me.consumerStatementIndicatorField = value
                Me.RaisePropertyChanged("ConsumerStatementIndicator")
            End Set
        End Property

        ''' <summary>
        ''' This flag decides whether ConsumerStatementIndicator appears in the XML. After
        ''' deserialization, a True flag with a False value means the element was present and was
        ''' false.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ConsumerStatementIndicatorSpecified() As Boolean
            Get
                Return Me.consumerStatementIndicatorFieldSpecified
            End Get
            Set(value As Boolean)
                Me.consumerStatementIndicatorFieldSpecified = value
                Me.RaisePropertyChanged("ConsumerStatementIndicatorSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Like ConsumerStatementIndicator, this Boolean is gated by its own Specified flag. Its
        ''' default of False alone does not produce an element.
        ''' </summary>
        Public Property ConsumerContributionIndicator() As Boolean
            Get
                Return Me.consumerContributionIndicatorField
            End Get
            Set(value As Boolean)
                Me.consumerContributionIndicatorField = value
                Me.RaisePropertyChanged("ConsumerContributionIndicator")
            End Set
        End Property

        ''' <summary>
        ''' This flag gates ConsumerContributionIndicator. After reading, it is True only when the
        ''' element was present in the input.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ConsumerContributionIndicatorSpecified() As Boolean
            Get
                Return Me.consumerContributionIndicatorFieldSpecified
            End Get
            Set(value As Boolean)
                Me.consumerContributionIndicatorFieldSpecified = value
                Me.RaisePropertyChanged("ConsumerContributionIndicatorSpecified")
            End Set
        End Property

        ''' <summary>
        ''' The premium is held as text, not a numeric type. The element content is kept exactly as
        ''' received, and no arithmetic is done here.
        ''' </summary>
        Public Property PolicyPremium() As String
            Get
                Return Me.policyPremiumField
            End Get
            Set(value As String)
                Me.policyPremiumField = value
                Me.RaisePropertyChanged("PolicyPremium")
            End Set
        End Property

        Public Property PremiumPaymentPlan() As String
            Get
                Return Me.premiumPaymentPlanField
            End Get
            Set(value As String)
                Me.premiumPaymentPlanField = value
                Me.RaisePropertyChanged("PremiumPaymentPlan")
            End Set
        End Property

        Public Property PremiumMethodOfPayment() As String
            Get
                Return Me.premiumMethodOfPaymentField
            End Get
            Set(value As String)
                Me.premiumMethodOfPaymentField = value
                Me.RaisePropertyChanged("PremiumMethodOfPayment")
            End Set
        End Property

        ''' <summary>
        ''' This property maps to an attribute on the InsurancePolicy element with schema type ID.
        ''' ID values must be valid XML names, for example not starting with a digit, and are meant
        ''' to be unique within one document. No explicit name is given, so the attribute name comes
        ''' from the property name, lowercase policyId.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")> _
        Public Property policyId() As String
            Get
                Return Me.policyIdField
            End Get
            Set(value As String)
                Me.policyIdField = value
                ' The notification string keeps the lowercase spelling of the property name.
                ' Bindings and handlers that filter by name must match "policyId" exactly.
                Me.RaisePropertyChanged("policyId")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own PropertyChanged event and raiser instead of sharing a base
        ''' class. A change to the notification pattern has to be made in every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This method is Protected, so derived classes can raise notifications for their own
        ''' properties. VB's RaiseEvent does nothing when no handler is attached. The name is passed
        ''' as a string literal, so renaming a property also requires renaming the literal in its
        ''' setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' AnonymousType True means this type is defined inline in the schema under its element, not as
    ''' a named global type. Each instance pairs an IdentificationType subject with a relationship
    ''' value and is serialized as one PolicyHolder item inside InsurancePolicy.PolicyHolders.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class PolicyHolder
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This field is a reference-type element. When it is Nothing, the serializer omits the
        ''' Subject element.
        ''' </summary>
        Private subjectField As IdentificationType

        ''' <summary>
        ''' This enum has no Specified flag, so it is always written. An unset relationship
        ''' serializes as the enum's zero member.
        ''' </summary>
        Private relationshipField As PolicyHolderRelationshipEnum

        Public Property Subject() As IdentificationType
            Get
                Return Me.subjectField
            End Get
            Set(value As IdentificationType)
                Me.subjectField = value
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property

        Public Property Relationship() As PolicyHolderRelationshipEnum
            Get
                Return Me.relationshipField
            End Get
            Set(value As PolicyHolderRelationshipEnum)
                Me.relationshipField = value
                Me.RaisePropertyChanged("Relationship")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds one FsiTypeEnum value for each of six fields that also appear on InsurancePolicy:
    ''' PolicyNumber, PolicyType, Classification, Issuer, StartDate and EndDate. All six have
    ''' Specified flags that default to False. A freshly created instance therefore serializes as an
    ''' element with no children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class PolicyFieldStatusIndicator
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This field shares the element name PolicyNumber with InsurancePolicy but is enum-typed
        ''' here. The meaning of the element depends on which parent type it is read under.
        ''' </summary>
        Private policyNumberField As FsiTypeEnum

        Private policyNumberFieldSpecified As Boolean

        Private policyTypeField As FsiTypeEnum

        Private policyTypeFieldSpecified As Boolean

        Private classificationField As FsiTypeEnum

        Private classificationFieldSpecified As Boolean

        Private issuerField As FsiTypeEnum

        Private issuerFieldSpecified As Boolean

        Private startDateField As FsiTypeEnum

        Private startDateFieldSpecified As Boolean

        Private endDateField As FsiTypeEnum

        Private endDateFieldSpecified As Boolean

        ''' <summary>
        ''' Setting this property alone emits nothing. PolicyNumberSpecified must also be True.
        ''' </summary>
        Public Property PolicyNumber() As FsiTypeEnum
            Get
                Return Me.policyNumberField
            End Get
            Set(value As FsiTypeEnum)
                Me.policyNumberField = value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        ''' <summary>
        ''' This flag gates the PolicyNumber element. After deserialization, it tells whether the
        ''' element was present in the input.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PolicyNumberSpecified() As Boolean
            Get
                Return Me.policyNumberFieldSpecified
            End Get
            Set(value As Boolean)
                Me.policyNumberFieldSpecified = value
                Me.RaisePropertyChanged("PolicyNumberSpecified")
            End Set
        End Property

        ''' <summary>
        ''' PolicyType is written only when PolicyTypeSpecified is True.
        ''' </summary>
        Public Property PolicyType() As FsiTypeEnum
            Get
                Return Me.policyTypeField
            End Get
            Set(value As FsiTypeEnum)
                Me.policyTypeField = value
                Me.RaisePropertyChanged("PolicyType")
            End Set
        End Property

        ''' <summary>
        ''' This flag gates PolicyType in the same way PolicyNumberSpecified gates PolicyNumber.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property PolicyTypeSpecified() As Boolean
            Get
                Return Me.policyTypeFieldSpecified
            End Get
            Set(value As Boolean)
                Me.policyTypeFieldSpecified = value
                Me.RaisePropertyChanged("PolicyTypeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Classification is written only when ClassificationSpecified is True.
        ''' </summary>
        Public Property Classification() As FsiTypeEnum
            Get
                Return Me.classificationField
            End Get
            Set(value As FsiTypeEnum)
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        ''' <summary>
        ''' This flag decides whether Classification is emitted or skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property ClassificationSpecified() As Boolean
            Get
                Return Me.classificationFieldSpecified
            End Get
            Set(value As Boolean)
                Me.classificationFieldSpecified = value
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Issuer is written only when IssuerSpecified is True.
        ''' </summary>
        Public Property Issuer() As FsiTypeEnum
            Get
                Return Me.issuerField
            End Get
            Set(value As FsiTypeEnum)
                Me.issuerField = value
                Me.RaisePropertyChanged("Issuer")
            End Set
        End Property

        ''' <summary>
        ''' This flag decides whether Issuer is emitted or skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property IssuerSpecified() As Boolean
            Get
                Return Me.issuerFieldSpecified
            End Get
            Set(value As Boolean)
                Me.issuerFieldSpecified = value
                Me.RaisePropertyChanged("IssuerSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Here StartDate holds an FsiTypeEnum value, not a date. It is written only when
        ''' StartDateSpecified is True.
        ''' </summary>
        Public Property StartDate() As FsiTypeEnum
            Get
                Return Me.startDateField
            End Get
            Set(value As FsiTypeEnum)
                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property

        ''' <summary>
        ''' This flag decides whether StartDate is emitted or skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property StartDateSpecified() As Boolean
            Get
                Return Me.startDateFieldSpecified
            End Get
            Set(value As Boolean)
                Me.startDateFieldSpecified = value
                Me.RaisePropertyChanged("StartDateSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Here EndDate holds an FsiTypeEnum value, not a date. It is written only when
        ''' EndDateSpecified is True.
        ''' </summary>
        Public Property EndDate() As FsiTypeEnum
            Get
                Return Me.endDateField
            End Get
            Set(value As FsiTypeEnum)
                Me.endDateField = value
                Me.RaisePropertyChanged("EndDate")
            End Set
        End Property

        ''' <summary>
        ''' This flag decides whether EndDate is emitted or skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property EndDateSpecified() As Boolean
            Get
                Return Me.endDateFieldSpecified
            End Get
            Set(value As Boolean)
                Me.endDateFieldSpecified = value
                Me.RaisePropertyChanged("EndDateSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Notifications raised here carry the same property names as InsurancePolicy's members.
        ''' Handlers that are shared across both types must check the sender's type, not only the
        ''' name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' This is an anonymous schema type for a vehicle entry in a result. It combines text and date
    ''' elements, an Integer odometer reading, nested objects such as VinDecodeResult,
    ''' VehicleMechanical and VehicleFieldStatusIndicator, a wrapped list of messages, and a
    ''' disposition enum. The odometer and the disposition are the only value-type elements gated by
    ''' Specified flags.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class ResultVehicle
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Id is mapped as a child element, not an XML attribute, unlike InsurancePolicy.policyId.
        ''' </summary>
        Private idField As String

        Private unitNumberField As String

        Private insuranceVehicleField As InsuranceVehicle

        Private groupSequenceNumberField As String

        Private typeField As String

        ''' <summary>
        ''' Like the other Date fields in this class, it has no Specified flag. An unassigned date
        ''' is written as Date.MinValue.
        ''' </summary>
        Private plateExpirationDateField As Date

        Private titleField As String

        Private titleIssueDateField As Date

        Private purchaseDateField As Date

        Private registrationDateField As Date

        Private saleDateField As Date

        Private brandedIndicatorField As String

        ''' <summary>
        ''' An Integer defaults to 0, which is also a plausible reading. OdometerSpecified separates
        ''' a real 0 from an absent element.
        ''' </summary>
        Private odometerField As Integer

        Private odometerFieldSpecified As Boolean

        ''' <summary>
        ''' Price and PriceVariance are kept as strings, so the element text is preserved exactly as
        ''' received and is not converted to a number here.
        ''' </summary>
        Private priceField As String

        Private priceVarianceField As String

        Private bodyStyleField As String

        Private countryOfOriginField As String

        ''' <summary>
        ''' Nested complex elements are omitted from the output when their fields are Nothing. Each
        ''' nested object carries its own property-changed notifications.
        ''' </summary>
        Private vinDecodeField As VinDecodeResult

        Private mechanicalField As VehicleMechanical

        Private optionalField As VehicleOptional

        Private fieldStatusIndicatorField As VehicleFieldStatusIndicator

        Private interestedPartiesField As ResultVehicleInterestedParties

        ''' <summary>
        ''' Backs the wrapped Messages list. Each entry is written as a child element named Message.
        ''' </summary>
        Private messagesField() As InsuranceReportMessage

        Private vehicleDispositionField As ClueVehicleDispositionEnum

        Private vehicleDispositionFieldSpecified As Boolean

        Private makeModelFormatIndicatorField As String

        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set(value As String)
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set(value As String)
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        Public Property InsuranceVehicle() As InsuranceVehicle
            Get
                Return Me.insuranceVehicleField
            End Get
            Set(value As InsuranceVehicle)
                Me.insuranceVehicleField = value
                Me.RaisePropertyChanged("InsuranceVehicle")
            End Set
        End Property

        Public Property GroupSequenceNumber() As String
            Get
                Return Me.groupSequenceNumberField
            End Get
            Set(value As String)
                Me.groupSequenceNumberField = value
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property

        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set(value As String)
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        Public Property PlateExpirationDate() As Date
            Get
                Return Me.plateExpirationDateField
            End Get
            Set(value As Date)
                Me.plateExpirationDateField = value
                Me.RaisePropertyChanged("PlateExpirationDate")
            End Set
        End Property

        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set(value As String)
                Me.titleField = value
                Me.RaisePropertyChanged("Title")
            End Set
        End Property

        Public Property TitleIssueDate() As Date
            Get
                Return Me.titleIssueDateField
            End Get
            Set(value As Date)
                Me.titleIssueDateField = value
                Me.RaisePropertyChanged("TitleIssueDate")
            End Set
        End Property

        Public Property PurchaseDate() As Date
            Get
                Return Me.purchaseDateField
            End Get
            Set(value As Date)
                Me.purchaseDateField = value
                Me.RaisePropertyChanged("PurchaseDate")
            End Set
        End Property

        Public Property RegistrationDate() As Date
            Get
                Return Me.registrationDateField
            End Get
            Set(value As Date)
                Me.registrationDateField = value
                Me.RaisePropertyChanged("RegistrationDate")
            End Set
        End Property

        Public Property SaleDate() As Date
            Get
                Return Me.saleDateField
            End Get
            Set(value As Date)
                Me.saleDateField = value
                Me.RaisePropertyChanged("SaleDate")
            End Set
        End Property

        Public Property BrandedIndicator() As String
            Get
                Return Me.brandedIndicatorField
            End Get
            Set(value As String)
                Me.brandedIndicatorField = value
                Me.RaisePropertyChanged("BrandedIndicator")
            End Set
        End Property

        ''' <summary>
        ''' Odometer is written only when OdometerSpecified is True. For example, setting Odometer
        ''' to 52000 while leaving the flag False produces no Odometer element.
        ''' </summary>
        Public Property Odometer() As Integer
            Get
                Return Me.odometerField
            End Get
            Set(value As Integer)
                Me.odometerField = value
                Me.RaisePropertyChanged("Odometer")
            End Set
        End Property

        ''' <summary>
        ''' This flag gates Odometer. On read, it is True only when the element was present, even if
        ''' its value was 0.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property OdometerSpecified() As Boolean
            Get
                Return Me.odometerFieldSpecified
            End Get
            Set(value As Boolean)
                Me.odometerFieldSpecified = value
                Me.RaisePropertyChanged("OdometerSpecified")
            End Set
        End Property

        Public Property Price() As String
            Get
                Return Me.priceField
            End Get
            Set(value As String)
                Me.priceField = value
                Me.RaisePropertyChanged("Price")
            End Set
        End Property

        Public Property PriceVariance() As String
            Get
                Return Me.priceVarianceField
            End Get
            Set(value As String)
                Me.priceVarianceField = value
                Me.RaisePropertyChanged("PriceVariance")
            End Set
        End Property

        Public Property BodyStyle() As String
            Get
                Return Me.bodyStyleField
            End Get
            Set(value As String)
                Me.bodyStyleField = value
                Me.RaisePropertyChanged("BodyStyle")
            End Set
        End Property

        Public Property CountryOfOrigin() As String
            Get
                Return Me.countryOfOriginField
            End Get
            Set(value As String)
                Me.countryOfOriginField = value
                Me.RaisePropertyChanged("CountryOfOrigin")
            End Set
        End Property

        ''' <summary>
        ''' Setting VinDecode replaces the whole nested object reference. Listeners get one
        ''' notification for the reference change, not for the nested object's own properties.
        ''' </summary>
        Public Property VinDecode() As VinDecodeResult
            Get
                Return Me.vinDecodeField
            End Get
            Set(value As VinDecodeResult)
                Me.vinDecodeField = value
                Me.RaisePropertyChanged("VinDecode")
            End Set
        End Property

        Public Property Mechanical() As VehicleMechanical
            Get
                Return Me.mechanicalField
            End Get
            Set(value As VehicleMechanical)
                Me.mechanicalField = value
                Me.RaisePropertyChanged("Mechanical")
            End Set
        End Property

        ''' <summary>
        ''' The brackets escape the VB keyword Optional. The XML element name and the notification
        ''' string are the plain word Optional.
        ''' </summary>
        Public Property [Optional]() As VehicleOptional
            Get
                Return Me.optionalField
            End Get
            Set(value As VehicleOptional)
                Me.optionalField = value
                Me.RaisePropertyChanged("Optional")
            End Set
        End Property

        Public Property FieldStatusIndicator() As VehicleFieldStatusIndicator
            Get
                Return Me.fieldStatusIndicatorField
            End Get
            Set(value As VehicleFieldStatusIndicator)
                Me.fieldStatusIndicatorField = value
                Me.RaisePropertyChanged("FieldStatusIndicator")
            End Set
        End Property

        Public Property InterestedParties() As ResultVehicleInterestedParties
            Get
                Return Me.interestedPartiesField
            End Get
            Set(value As ResultVehicleInterestedParties)
                Me.interestedPartiesField = value
                Me.RaisePropertyChanged("InterestedParties")
            End Set
        End Property

        ''' <summary>
        ''' Serializes as a Messages wrapper containing one Message element per entry. Nothing
        ''' entries are skipped because IsNullable is False, and a Nothing array omits the wrapper
        ''' entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)> _
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set(value As InsuranceReportMessage())
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        ''' <summary>
        ''' The disposition is written only when VehicleDispositionSpecified is True. Otherwise the
        ''' enum's default member is never sent.
        ''' </summary>
        Public Property VehicleDisposition() As ClueVehicleDispositionEnum
            Get
                Return Me.vehicleDispositionField
            End Get
            Set(value As ClueVehicleDispositionEnum)
                Me.vehicleDispositionField = value
                Me.RaisePropertyChanged("VehicleDisposition")
            End Set
        End Property

        ''' <summary>
        ''' This flag gates VehicleDisposition. It must be set to True alongside the value for the
        ''' disposition to be serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()> _
        Public Property VehicleDispositionSpecified() As Boolean
            Get
                Return Me.vehicleDispositionFieldSpecified
            End Get
            Set(value As Boolean)
                Me.vehicleDispositionFieldSpecified = value
                Me.RaisePropertyChanged("VehicleDispositionSpecified")
            End Set
        End Property

        Public Property MakeModelFormatIndicator() As String
            Get
                Return Me.makeModelFormatIndicatorField
            End Get
            Set(value As String)
                Me.makeModelFormatIndicatorField = value
                Me.RaisePropertyChanged("MakeModelFormatIndicator")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This method raises the event with Me as sender. The property names passed in match the
        ''' setters above, including "Optional" without brackets.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
