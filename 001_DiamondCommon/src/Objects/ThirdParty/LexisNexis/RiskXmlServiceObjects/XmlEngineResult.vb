' Defines the XML shapes of insurance claim results so that XmlSerializer can read and write them
' in the ruleplan namespace named by each XmlType attribute. Claim holds the shared claim data,
' and PropertyClaim extends it with property-specific elements that are written after the base
' ones. ConsumerNarrative, PropertyPolicyType and PropertyMortgageType hang off a claim as child
' elements. Each value-type member that may be absent is paired with an XmlIgnore'd Specified
' flag, which the caller must set for the value to appear in the output. Every setter stores the
' value and then raises PropertyChanged with the property's own name.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <summary>
''' One claim record in a result. The XmlInclude lets a PropertyClaim stand wherever a Claim is
''' declared: the serializer writes it with an xsi:type marker and reads such elements back as
''' PropertyClaim. DebuggerStepThrough makes the debugger step over these accessors, so a breakpoint
''' set inside them may not stop by default.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(PropertyClaim))>  _
Public Class Claim
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing storage for ScopeOfClaim. Like every enum field here it starts at the enum's zero
    ''' value, so the paired Specified flag, not the value itself, tells whether anything was
    ''' received or should be sent.
    ''' </summary>
    Private scopeOfClaimField As ScopeOfClaimEnum
    
    ''' <summary>
    ''' XmlSerializer looks for a Boolean member named &lt;Property&gt;Specified. When it is False,
    ''' the matching element is left out on write, and on read the flag is set to True only if the
    ''' element was present.
    ''' </summary>
    Private scopeOfClaimFieldSpecified As Boolean
    
    Private atFaultCatastropheIndicatorField As YesNo
    
    Private atFaultCatastropheIndicatorFieldSpecified As Boolean
    
    Private atFaultIndicatorField As AtFaultIndicatorEnum
    
    Private atFaultIndicatorFieldSpecified As Boolean
    
    ''' <summary>
    ''' None of the four Date fields has a Specified companion, so each is written whenever the
    ''' claim is serialized; if it was never assigned, Date.MinValue goes out.
    ''' </summary>
    Private claimDateField As Date
    
    Private firstPaymentDateField As Date
    
    Private latestPaymentDateField As Date
    
    Private claimAssociationIndicatorField As NameAssociationIndicatorTypeEnum
    
    Private claimAssociationIndicatorFieldSpecified As Boolean
    
    ''' <summary>
    ''' Short, so an incoming value outside -32768 to 32767 makes deserialization fail instead of
    ''' being truncated.
    ''' </summary>
    Private claimAgeYearsField As Short
    
    Private claimAgeYearsFieldSpecified As Boolean
    
    Private claimAgeMonthsField As Short
    
    Private claimAgeMonthsFieldSpecified As Boolean
    
    ''' <summary>
    ''' Reference-type fields need no Specified flag: while Nothing, the serializer omits the
    ''' element or attribute.
    ''' </summary>
    Private claimFileNumberField As String
    
    Private disputeClearanceDateField As Date
    
    Private policyField As ResultPolicy
    
    ''' <summary>
    ''' Arrays are replaced whole through their setters; the class never resizes them, and they stay
    ''' Nothing until assigned or read from XML.
    ''' </summary>
    Private subjectsField() As ResultSubject
    
    Private addressField As ClaimAddressType
    
    Private resultVehicleField As ResultVehicle
    
    Private telephoneField As ResultTelephone
    
    Private claimPaymentsField() As ClaimPayment
    
    Private consumerNarrativesField() As ConsumerNarrative
    
    Private vehicleOperatorIndicatorField As VehicleOperatorIndicatorEnum
    
    Private vehicleOperatorIndicatorFieldSpecified As Boolean
    
    ''' <summary>
    ''' Boolean with a Specified flag, so an explicit False can be told apart from the element being
    ''' absent in the result.
    ''' </summary>
    Private possiblyRelatedClaimField As Boolean
    
    Private possiblyRelatedClaimFieldSpecified As Boolean
    
    Private cluePropertyClaimTypeField As PropertyClaimTypeEnum
    
    Private cluePropertyClaimTypeFieldSpecified As Boolean
    
    Private locationOfLossField As LocationOfLossEnum
    
    Private locationOfLossFieldSpecified As Boolean
    
    ''' <summary>
    ''' The last five strings are serialized as XML attributes on the Claim element rather than as
    ''' child elements, and each is omitted while Nothing.
    ''' </summary>
    Private contributorAmbestField As String
    
    Private numberField As String
    
    Private unitNumberField As String
    
    Private groupSequenceNumberField As String
    
    Private idField As String
    
    Private clueMortgageTypeField As String
    
    ''' <summary>
    ''' Order values 0 to 22 fix the sequence of Claim's child elements. XmlSerializer requires that
    ''' once one element member of a type has an Order, all of them do, so a new element here needs
    ''' its own Order.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ScopeOfClaim() As ScopeOfClaimEnum
        Get
            Return Me.scopeOfClaimField
        End Get
        Set
            ' The field is assigned before the event is raised, so a handler reading the property
            ' sees the new value. There is no equality check: assigning the same value still
            ' raises the event.
            Me.scopeOfClaimField = value
            ' Only the value's name is raised. ScopeOfClaimSpecified is unchanged and raises
            ' nothing, so setting the value alone neither marks it for output nor notifies
            ' listeners about the flag.
            Me.RaisePropertyChanged("ScopeOfClaim")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlIgnore keeps the flag from becoming an element itself; it only steers whether
    ''' ScopeOfClaim is written.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ScopeOfClaimSpecified() As Boolean
        Get
            Return Me.scopeOfClaimFieldSpecified
        End Get
        Set
            ' Setting the flag does not reset or validate the value. True with an untouched value
            ' writes the enum's zero member.
            Me.scopeOfClaimFieldSpecified = value
            Me.RaisePropertyChanged("ScopeOfClaimSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property AtFaultCatastropheIndicator() As YesNo
        Get
            Return Me.atFaultCatastropheIndicatorField
        End Get
        Set
            Me.atFaultCatastropheIndicatorField = value
            Me.RaisePropertyChanged("AtFaultCatastropheIndicator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AtFaultCatastropheIndicatorSpecified() As Boolean
        Get
            Return Me.atFaultCatastropheIndicatorFieldSpecified
        End Get
        Set
            Me.atFaultCatastropheIndicatorFieldSpecified = value
            Me.RaisePropertyChanged("AtFaultCatastropheIndicatorSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property AtFaultIndicator() As AtFaultIndicatorEnum
        Get
            Return Me.atFaultIndicatorField
        End Get
        Set
            Me.atFaultIndicatorField = value
            Me.RaisePropertyChanged("AtFaultIndicator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property AtFaultIndicatorSpecified() As Boolean
        Get
            Return Me.atFaultIndicatorFieldSpecified
        End Get
        Set
            Me.atFaultIndicatorFieldSpecified = value
            Me.RaisePropertyChanged("AtFaultIndicatorSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Always written, because no ClaimDateSpecified member exists. Clearing it means leaving
    ''' Date.MinValue, not omitting the element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property ClaimDate() As Date
        Get
            Return Me.claimDateField
        End Get
        Set
            Me.claimDateField = value
            Me.RaisePropertyChanged("ClaimDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property FirstPaymentDate() As Date
        Get
            Return Me.firstPaymentDateField
        End Get
        Set
            Me.firstPaymentDateField = value
            Me.RaisePropertyChanged("FirstPaymentDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property LatestPaymentDate() As Date
        Get
            Return Me.latestPaymentDateField
        End Get
        Set
            Me.latestPaymentDateField = value
            Me.RaisePropertyChanged("LatestPaymentDate")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property ClaimAssociationIndicator() As NameAssociationIndicatorTypeEnum
        Get
            Return Me.claimAssociationIndicatorField
        End Get
        Set
            Me.claimAssociationIndicatorField = value
            Me.RaisePropertyChanged("ClaimAssociationIndicator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClaimAssociationIndicatorSpecified() As Boolean
        Get
            Return Me.claimAssociationIndicatorFieldSpecified
        End Get
        Set
            Me.claimAssociationIndicatorFieldSpecified = value
            Me.RaisePropertyChanged("ClaimAssociationIndicatorSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' For example, ClaimAgeYears = 3 with ClaimAgeYearsSpecified = False writes no ClaimAgeYears
    ''' element. Reading &lt;ClaimAgeYears&gt;3&lt;/ClaimAgeYears&gt; sets the value to 3 and the
    ''' flag to True.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property ClaimAgeYears() As Short
        Get
            Return Me.claimAgeYearsField
        End Get
        Set
            Me.claimAgeYearsField = value
            Me.RaisePropertyChanged("ClaimAgeYears")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClaimAgeYearsSpecified() As Boolean
        Get
            Return Me.claimAgeYearsFieldSpecified
        End Get
        Set
            Me.claimAgeYearsFieldSpecified = value
            Me.RaisePropertyChanged("ClaimAgeYearsSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Stored separately from ClaimAgeYears. Nothing here combines the two or checks the month
    ''' range, and either can be specified without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property ClaimAgeMonths() As Short
        Get
            Return Me.claimAgeMonthsField
        End Get
        Set
            Me.claimAgeMonthsField = value
            Me.RaisePropertyChanged("ClaimAgeMonths")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClaimAgeMonthsSpecified() As Boolean
        Get
            Return Me.claimAgeMonthsFieldSpecified
        End Get
        Set
            Me.claimAgeMonthsFieldSpecified = value
            Me.RaisePropertyChanged("ClaimAgeMonthsSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Written as an element only while not Nothing. An empty string still produces an empty
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property ClaimFileNumber() As String
        Get
            Return Me.claimFileNumberField
        End Get
        Set
            Me.claimFileNumberField = value
            Me.RaisePropertyChanged("ClaimFileNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property DisputeClearanceDate() As Date
        Get
            Return Me.disputeClearanceDateField
        End Get
        Set
            Me.disputeClearanceDateField = value
            Me.RaisePropertyChanged("DisputeClearanceDate")
        End Set
    End Property
    
    ''' <summary>
    ''' Nested result object. Changes made inside it raise its own events, if it has any, and not
    ''' this claim's PropertyChanged, which fires only when the reference is replaced.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property Policy() As ResultPolicy
        Get
            Return Me.policyField
        End Get
        Set
            Me.policyField = value
            Me.RaisePropertyChanged("Policy")
        End Set
    End Property
    
    ''' <summary>
    ''' Serialized as a Subjects wrapper holding one Subject element per entry. A Nothing array
    ''' writes no wrapper, and reading an empty wrapper yields a zero-length array rather than
    ''' Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=12),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
    Public Property Subjects() As ResultSubject()
        Get
            Return Me.subjectsField
        End Get
        Set
            Me.subjectsField = value
            Me.RaisePropertyChanged("Subjects")
        End Set
    End Property
    
    ''' <summary>
    ''' Replacing the address object raises PropertyChanged("Address"); mutating the existing
    ''' instance does not.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property Address() As ClaimAddressType
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property ResultVehicle() As ResultVehicle
        Get
            Return Me.resultVehicleField
        End Get
        Set
            Me.resultVehicleField = value
            Me.RaisePropertyChanged("ResultVehicle")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property Telephone() As ResultTelephone
        Get
            Return Me.telephoneField
        End Get
        Set
            Me.telephoneField = value
            Me.RaisePropertyChanged("Telephone")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArrayItem names no element, so each entry is written under the item type's own XML name
    ''' inside a ClaimPayments wrapper. IsNullable False means entries are not written as xsi:nil.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=16),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property ClaimPayments() As ClaimPayment()
        Get
            Return Me.claimPaymentsField
        End Get
        Set
            Me.claimPaymentsField = value
            Me.RaisePropertyChanged("ClaimPayments")
        End Set
    End Property
    
    ''' <summary>
    ''' Each entry is a ConsumerNarrative, defined below, written inside a ConsumerNarratives
    ''' wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=17),  _
     System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property ConsumerNarratives() As ConsumerNarrative()
        Get
            Return Me.consumerNarrativesField
        End Get
        Set
            Me.consumerNarrativesField = value
            Me.RaisePropertyChanged("ConsumerNarratives")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
    Public Property VehicleOperatorIndicator() As VehicleOperatorIndicatorEnum
        Get
            Return Me.vehicleOperatorIndicatorField
        End Get
        Set
            Me.vehicleOperatorIndicatorField = value
            Me.RaisePropertyChanged("VehicleOperatorIndicator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property VehicleOperatorIndicatorSpecified() As Boolean
        Get
            Return Me.vehicleOperatorIndicatorFieldSpecified
        End Get
        Set
            Me.vehicleOperatorIndicatorFieldSpecified = value
            Me.RaisePropertyChanged("VehicleOperatorIndicatorSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False. Only with PossiblyRelatedClaimSpecified = True is the element emitted, so
    ''' setting False alone sends nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
    Public Property PossiblyRelatedClaim() As Boolean
        Get
            Return Me.possiblyRelatedClaimField
        End Get
        Set
            Me.possiblyRelatedClaimField = value
            Me.RaisePropertyChanged("PossiblyRelatedClaim")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PossiblyRelatedClaimSpecified() As Boolean
        Get
            Return Me.possiblyRelatedClaimFieldSpecified
        End Get
        Set
            Me.possiblyRelatedClaimFieldSpecified = value
            Me.RaisePropertyChanged("PossiblyRelatedClaimSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Order 20 in Claim. PropertyClaim adds a separate PropertyClaimType of the same enum type,
    ''' and the two are stored and serialized independently.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
    Public Property CluePropertyClaimType() As PropertyClaimTypeEnum
        Get
            Return Me.cluePropertyClaimTypeField
        End Get
        Set
            Me.cluePropertyClaimTypeField = value
            Me.RaisePropertyChanged("CluePropertyClaimType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property CluePropertyClaimTypeSpecified() As Boolean
        Get
            Return Me.cluePropertyClaimTypeFieldSpecified
        End Get
        Set
            Me.cluePropertyClaimTypeFieldSpecified = value
            Me.RaisePropertyChanged("CluePropertyClaimTypeSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
    Public Property LocationOfLoss() As LocationOfLossEnum
        Get
            Return Me.locationOfLossField
        End Get
        Set
            Me.locationOfLossField = value
            Me.RaisePropertyChanged("LocationOfLoss")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property LocationOfLossSpecified() As Boolean
        Get
            Return Me.locationOfLossFieldSpecified
        End Get
        Set
            Me.locationOfLossFieldSpecified = value
            Me.RaisePropertyChanged("LocationOfLossSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Last ordered element of Claim. In a PropertyClaim, that class's own elements follow it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=22)>  _
    Public Property ContributorAmbest() As String
        Get
            Return Me.contributorAmbestField
        End Get
        Set
            Me.contributorAmbestField = value
            Me.RaisePropertyChanged("ContributorAmbest")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlAttribute members take no Order. Attribute position in the output does not affect element
    ''' order or parsing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Number() As String
        Get
            Return Me.numberField
        End Get
        Set
            Me.numberField = value
            Me.RaisePropertyChanged("Number")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property UnitNumber() As String
        Get
            Return Me.unitNumberField
        End Get
        Set
            Me.unitNumberField = value
            Me.RaisePropertyChanged("UnitNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property GroupSequenceNumber() As String
        Get
            Return Me.groupSequenceNumberField
        End Get
        Set
            Me.groupSequenceNumberField = value
            Me.RaisePropertyChanged("GroupSequenceNumber")
        End Set
    End Property
    
    ''' <summary>
    ''' Plain string attribute. Nothing in this class enforces uniqueness or format, so duplicate or
    ''' empty ids pass through unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Id() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("Id")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property ClueMortgageType() As String
        Get
            Return Me.clueMortgageTypeField
        End Get
        Set
            Me.clueMortgageTypeField = value
            Me.RaisePropertyChanged("ClueMortgageType")
        End Set
    End Property
    
    ''' <summary>
    ''' Shared by Claim and PropertyClaim, because the subclass declares no event of its own.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so that PropertyClaim's setters can raise the inherited event with their own
    ''' property names.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached. If a handler throws, the exception
        ' reaches the setter's caller after the field has already changed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One narrative entry attached to a claim. It is self-contained, with its own event and
''' RaisePropertyChanged, and like Claim it lives in the ruleplan namespace.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class ConsumerNarrative
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays Nothing until set or read. An empty Messages wrapper in the XML gives a zero-length
    ''' array.
    ''' </summary>
    Private messagesField() As InsuranceReportMessage
    
    Private relationshipField As String
    
    Private nameField As String
    
    Private dateFiledField As Date
    
    ''' <summary>
    ''' No XmlArray attribute is present, so the wrapper takes the property name Messages and holds
    ''' one Message element per entry.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
    Public Property Messages() As InsuranceReportMessage()
        Get
            Return Me.messagesField
        End Get
        Set
            Me.messagesField = value
            Me.RaisePropertyChanged("Messages")
        End Set
    End Property
    
    ''' <summary>
    ''' None of ConsumerNarrative's members carries an Order, so its element sequence is not pinned
    ''' by attributes the way Claim's is.
    ''' </summary>
    Public Property Relationship() As String
        Get
            Return Me.relationshipField
        End Get
        Set
            Me.relationshipField = value
            Me.RaisePropertyChanged("Relationship")
        End Set
    End Property
    
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property
    
    ''' <summary>
    ''' Has no Specified flag, so it is written even when unset, as Date.MinValue.
    ''' </summary>
    Public Property DateFiled() As Date
        Get
            Return Me.dateFiledField
        End Get
        Set
            Me.dateFiledField = value
            Me.RaisePropertyChanged("DateFiled")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Private to this type's hierarchy. Claim's method of the same name is unrelated, because the
    ''' classes do not inherit from each other.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' A Claim with property-specific data. On write, all of Claim's elements (Order 0 to 22) come
''' first, then this class's elements in their own Order 0 to 4. For example, PropertyClaimType
''' follows ContributorAmbest, and Claim's attributes sit on the same element.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class PropertyClaim
    Inherits Claim
    
    ''' <summary>
    ''' Separate from the inherited CluePropertyClaimType even though both use
    ''' PropertyClaimTypeEnum. Setting one never touches the other.
    ''' </summary>
    Private propertyClaimTypeField As PropertyClaimTypeEnum
    
    Private propertyClaimTypeFieldSpecified As Boolean
    
    ''' <summary>
    ''' Uses the PropertyPolicyType defined below, which is distinct from the inherited Policy of
    ''' type ResultPolicy. Both can be present on one claim.
    ''' </summary>
    Private propertyPolicyField As PropertyPolicyType
    
    ''' <summary>
    ''' A string element of its own, stored apart from the inherited ContributorAmbest. Nothing
    ''' copies or compares the two.
    ''' </summary>
    Private contributorAmbestNumberField As String
    
    Private mortgageField As PropertyMortgageType
    
    ''' <summary>
    ''' Has a Specified flag, so it is omitted unless DispositionSpecified is True.
    ''' </summary>
    Private dispositionField As ClaimPaymentDispositionEnum
    
    Private dispositionFieldSpecified As Boolean
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property PropertyClaimType() As PropertyClaimTypeEnum
        Get
            Return Me.propertyClaimTypeField
        End Get
        Set
            Me.propertyClaimTypeField = value
            ' Calls Claim's Protected RaisePropertyChanged, so listeners subscribe to the single
            ' inherited PropertyChanged event and receive this PropertyClaim as sender.
            Me.RaisePropertyChanged("PropertyClaimType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PropertyClaimTypeSpecified() As Boolean
        Get
            Return Me.propertyClaimTypeFieldSpecified
        End Get
        Set
            Me.propertyClaimTypeFieldSpecified = value
            Me.RaisePropertyChanged("PropertyClaimTypeSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property PropertyPolicy() As PropertyPolicyType
        Get
            Return Me.propertyPolicyField
        End Get
        Set
            Me.propertyPolicyField = value
            Me.RaisePropertyChanged("PropertyPolicy")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property ContributorAmbestNumber() As String
        Get
            Return Me.contributorAmbestNumberField
        End Get
        Set
            Me.contributorAmbestNumberField = value
            Me.RaisePropertyChanged("ContributorAmbestNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property Mortgage() As PropertyMortgageType
        Get
            Return Me.mortgageField
        End Get
        Set
            Me.mortgageField = value
            Me.RaisePropertyChanged("Mortgage")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property Disposition() As ClaimPaymentDispositionEnum
        Get
            Return Me.dispositionField
        End Get
        Set
            Me.dispositionField = value
            Me.RaisePropertyChanged("Disposition")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property DispositionSpecified() As Boolean
        Get
            Return Me.dispositionFieldSpecified
        End Get
        Set
            Me.dispositionFieldSpecified = value
            Me.RaisePropertyChanged("DispositionSpecified")
        End Set
    End Property
    
End Class

''' <summary>
''' The property policy details of a PropertyClaim. One string element, five optional enum elements
''' each gated by a Specified flag, and a Number attribute, with its own change notification.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class PropertyPolicyType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private issuerField As String
    
    Private propertyTypeField As PropertyPolicyTypeEnum
    
    Private propertyTypeFieldSpecified As Boolean
    
    Private classificationField As HistoryTypeEnum
    
    Private classificationFieldSpecified As Boolean
    
    ''' <summary>
    ''' FsiPolicyNumber, FsiPolicyType and FsiIssuer all use FsiTypeEnum, each with its own
    ''' Specified flag, so any subset can be sent.
    ''' </summary>
    Private fsiPolicyNumberField As FsiTypeEnum
    
    Private fsiPolicyNumberFieldSpecified As Boolean
    
    Private fsiPolicyTypeField As FsiTypeEnum
    
    Private fsiPolicyTypeFieldSpecified As Boolean
    
    Private fsiIssuerField As FsiTypeEnum
    
    Private fsiIssuerFieldSpecified As Boolean
    
    ''' <summary>
    ''' Serialized as the Number attribute of the PropertyPolicy element. It is separate from the
    ''' Issuer element and from the FsiPolicyNumber enum.
    ''' </summary>
    Private numberField As String
    
    ''' <summary>
    ''' Order 0 to 5 fix the element sequence. Issuer has no flag and is omitted only while Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Issuer() As String
        Get
            Return Me.issuerField
        End Get
        Set
            Me.issuerField = value
            Me.RaisePropertyChanged("Issuer")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property PropertyType() As PropertyPolicyTypeEnum
        Get
            Return Me.propertyTypeField
        End Get
        Set
            Me.propertyTypeField = value
            Me.RaisePropertyChanged("PropertyType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PropertyTypeSpecified() As Boolean
        Get
            Return Me.propertyTypeFieldSpecified
        End Get
        Set
            Me.propertyTypeFieldSpecified = value
            Me.RaisePropertyChanged("PropertyTypeSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Classification() As HistoryTypeEnum
        Get
            Return Me.classificationField
        End Get
        Set
            Me.classificationField = value
            Me.RaisePropertyChanged("Classification")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property ClassificationSpecified() As Boolean
        Get
            Return Me.classificationFieldSpecified
        End Get
        Set
            Me.classificationFieldSpecified = value
            Me.RaisePropertyChanged("ClassificationSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property FsiPolicyNumber() As FsiTypeEnum
        Get
            Return Me.fsiPolicyNumberField
        End Get
        Set
            Me.fsiPolicyNumberField = value
            Me.RaisePropertyChanged("FsiPolicyNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FsiPolicyNumberSpecified() As Boolean
        Get
            Return Me.fsiPolicyNumberFieldSpecified
        End Get
        Set
            Me.fsiPolicyNumberFieldSpecified = value
            Me.RaisePropertyChanged("FsiPolicyNumberSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property FsiPolicyType() As FsiTypeEnum
        Get
            Return Me.fsiPolicyTypeField
        End Get
        Set
            Me.fsiPolicyTypeField = value
            Me.RaisePropertyChanged("FsiPolicyType")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FsiPolicyTypeSpecified() As Boolean
        Get
            Return Me.fsiPolicyTypeFieldSpecified
        End Get
        Set
            Me.fsiPolicyTypeFieldSpecified = value
            Me.RaisePropertyChanged("FsiPolicyTypeSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property FsiIssuer() As FsiTypeEnum
        Get
            Return Me.fsiIssuerField
        End Get
        Set
            Me.fsiIssuerField = value
            Me.RaisePropertyChanged("FsiIssuer")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FsiIssuerSpecified() As Boolean
        Get
            Return Me.fsiIssuerFieldSpecified
        End Get
        Set
            Me.fsiIssuerFieldSpecified = value
            Me.RaisePropertyChanged("FsiIssuerSpecified")
        End Set
    End Property
    
    ''' <summary>
    ''' Attribute rather than element. Omitted while Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Number() As String
        Get
            Return Me.numberField
        End Get
        Set
            Me.numberField = value
            Me.RaisePropertyChanged("Number")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Mortgage details used by PropertyClaim. It adds two optional FsiTypeEnum elements to
''' MortgageType, and any elements MortgageType serializes are written before these.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class PropertyMortgageType
    Inherits MortgageType
    
    Private fsiMortgageNumberField As FsiTypeEnum
    
    Private fsiMortgageNumberFieldSpecified As Boolean
    
    Private fsiCompanyField As FsiTypeEnum
    
    Private fsiCompanyFieldSpecified As Boolean
    
    ''' <summary>
    ''' Order restarts at 0 because ordering applies within each class of the hierarchy, not across
    ''' it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property FsiMortgageNumber() As FsiTypeEnum
        Get
            Return Me.fsiMortgageNumberField
        End Get
        Set
            Me.fsiMortgageNumberField = value
            ' No RaisePropertyChanged is declared in this class, so the call resolves to the one
            ' inherited through MortgageType, and notifications go out through that inherited
            ' event.
            Me.RaisePropertyChanged("FsiMortgageNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FsiMortgageNumberSpecified() As Boolean
        Get
            Return Me.fsiMortgageNumberFieldSpecified
        End Get
        Set
            Me.fsiMortgageNumberFieldSpecified = value
            Me.RaisePropertyChanged("FsiMortgageNumberSpecified")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property FsiCompany() As FsiTypeEnum
        Get
            Return Me.fsiCompanyField
        End Get
        Set
            Me.fsiCompanyField = value
            Me.RaisePropertyChanged("FsiCompany")
        End Set
    End Property
    
    ''' <summary>
    ''' Same flag rule as the rest of the file: FsiCompany is written only while this is True, and
    ''' on read it is set to True only if the element appeared.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property FsiCompanySpecified() As Boolean
        Get
            Return Me.fsiCompanyFieldSpecified
        End Get
        Set
            Me.fsiCompanyFieldSpecified = value
            Me.RaisePropertyChanged("FsiCompanySpecified")
        End Set
    End Property
    
End Class

End Namespace
