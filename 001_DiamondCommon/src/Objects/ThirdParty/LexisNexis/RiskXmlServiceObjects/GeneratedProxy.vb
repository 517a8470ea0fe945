' Defines serializable data classes that XmlSerializer maps to and from elements of the service's
' ruleplan XML namespace: a claim record, a property-report result dataset with claim and inquiry
' histories, and a property-report search dataset. Each class keeps its state in private fields
' behind properties. The properties' XML attributes fix each element's name, its position, whether
' it is wrapped, and whether a member becomes an element or an attribute. Optional value-typed
' members are paired with an ignored Boolean Specified property that the serializer consults, so
' callers must set both to send a value and must check the flag after reading. Every setter raises
' PropertyChanged through its class's own RaisePropertyChanged, so listeners see each assignment.
Option Strict Off
Option Explicit On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' Holds one claim record. XmlInclude lets the serializer accept a ClaimsDiscoveryPropertyClaim
    ''' instance where a ClaimsDiscovery is declared, writing it with an xsi:type attribute and
    ''' reading it back as that type. DebuggerStepThrough makes the debugger step over these
    ''' accessors, and DesignerCategory("code") keeps the IDE from opening the class in a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClaimsDiscoveryPropertyClaim))>  _
    Public Class ClaimsDiscovery
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for ScopeOfClaim. An enum field starts at its zero member, so an unset
        ''' value looks the same as that member and only the companion flag below tells them apart.
        ''' </summary>
        Private scopeOfClaimField As ScopeOfClaimEnum
        
        ''' <summary>
        ''' The serializer writes ScopeOfClaim only while this is True, and sets it to True when the
        ''' element is read. A False flag with a non-default enum value still produces no element.
        ''' </summary>
        Private scopeOfClaimFieldSpecified As Boolean
        
        Private atFaultCatastropheIndicatorField As YesNo
        
        Private atFaultCatastropheIndicatorFieldSpecified As Boolean
        
        Private atFaultIndicatorField As AtFaultIndicatorEnum
        
        Private atFaultIndicatorFieldSpecified As Boolean
        
        ''' <summary>
        ''' The four Date fields have no Specified companion, so they are always written. An
        ''' unassigned one holds Date's default of midnight on 1 January of year 1 and serializes as
        ''' that value.
        ''' </summary>
        Private claimDateField As Date
        
        Private firstPaymentDateField As Date
        
        Private latestPaymentDateField As Date
        
        Private claimAssociationIndicatorField As NameAssociationIndicatorTypeEnum
        
        Private claimAssociationIndicatorFieldSpecified As Boolean
        
        ''' <summary>
        ''' Claim age is split into years and months as two Short values, each in the range -32768
        ''' to 32767. Each has its own Specified flag, so either part can be sent without the other.
        ''' </summary>
        Private claimAgeYearsField As Short
        
        Private claimAgeYearsFieldSpecified As Boolean
        
        Private claimAgeMonthsField As Short
        
        Private claimAgeMonthsFieldSpecified As Boolean
        
        Private disputeClearanceDateField As Date
        
        ''' <summary>
        ''' Reference-typed members such as this policy, the address, the vehicle and the telephone
        ''' need no Specified flag. Nothing means the element is left out, and an absent element
        ''' leaves the field Nothing after reading.
        ''' </summary>
        Private policyField As ResultPolicy
        
        ''' <summary>
        ''' Array fields start as Nothing, and an absent wrapper element leaves them Nothing after
        ''' reading. Callers must test for Nothing before indexing or taking Length.
        ''' </summary>
        Private subjectsField() As ClaimsDiscoveryResultSubject
        
        Private addressField As ClaimAddressType
        
        Private resultVehicleField As ResultVehicle
        
        Private telephoneField As ResultTelephone
        
        Private claimPaymentsField() As ClaimPayment
        
        Private consumerNarrativesField() As ConsumerNarrative
        
        Private vehicleOperatorIndicatorField As VehicleOperatorIndicatorEnum
        
        Private vehicleOperatorIndicatorFieldSpecified As Boolean
        
        Private possiblyRelatedClaimField As Boolean
        
        Private possiblyRelatedClaimFieldSpecified As Boolean
        
        Private cluePropertyClaimTypeField As PropertyClaimTypeEnum
        
        Private cluePropertyClaimTypeFieldSpecified As Boolean
        
        Private locationOfLossField As LocationOfLossEnum
        
        Private locationOfLossFieldSpecified As Boolean
        
        ''' <summary>
        ''' Element strings without a Specified flag are left out when Nothing. An empty string is
        ''' written as an empty element instead.
        ''' </summary>
        Private contributorAmbestField As String
        
        Private numberField As String
        
        Private unitNumberField As String
        
        Private groupSequenceNumberField As String
        
        Private clueMortgageTypeField As String
        
        ''' <summary>
        ''' Order values 0 through 21 fix the child element sequence. XmlSerializer requires that
        ''' once any element or array member in a class has an Order, all of them do. A new element
        ''' member therefore needs its own Order or serializer construction fails. Attribute members
        ''' are exempt.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ScopeOfClaim() As ScopeOfClaimEnum
            Get
                Return Me.scopeOfClaimField
            End Get
            Set
                Me.scopeOfClaimField = value
                Me.RaisePropertyChanged("ScopeOfClaim")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML itself. The serializer still pairs it with
        ''' ScopeOfClaim by the name pattern property name plus Specified. Renaming either half
        ''' silently breaks the pairing, and the value is then always written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ScopeOfClaimSpecified() As Boolean
            Get
                Return Me.scopeOfClaimFieldSpecified
            End Get
            Set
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
        ''' No DataType is given, so this Date is written as a full xs:dateTime with its time part,
        ''' not as a date-only value.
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property DisputeClearanceDate() As Date
            Get
                Return Me.disputeClearanceDateField
            End Get
            Set
                Me.disputeClearanceDateField = value
                Me.RaisePropertyChanged("DisputeClearanceDate")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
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
        ''' XmlArray wraps the items in a Subjects element at position 11, and each entry is written
        ''' as a Subject child. With IsNullable false, a Nothing entry inside the array is skipped
        ''' instead of being written as an xsi:nil element, so reading back can return fewer entries
        ''' than were written.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=11),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
        Public Property Subjects() As ClaimsDiscoveryResultSubject()
            Get
                Return Me.subjectsField
            End Get
            Set
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property Address() As ClaimAddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
        Public Property ResultVehicle() As ResultVehicle
            Get
                Return Me.resultVehicleField
            End Get
            Set
                Me.resultVehicleField = value
                Me.RaisePropertyChanged("ResultVehicle")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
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
        ''' No item name is given, so each entry is written under its type name, ClaimPayment. The
        ''' ConsumerNarratives array below follows the same rule with ConsumerNarrative.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=15),  _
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
        
        <System.Xml.Serialization.XmlArrayAttribute(Order:=16),  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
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
        ''' This Boolean has a Specified flag, so False and absent differ. Setting
        ''' PossiblyRelatedClaim to True alone writes nothing; the element appears only once
        ''' PossiblyRelatedClaimSpecified is also set to True. After reading an element holding
        ''' false, the flag is True and the value False.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=18)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=19)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=20)>  _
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=21)>  _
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
        ''' Number and the three string properties after it become XML attributes of the claim
        ''' element rather than child elements, so they take no Order. A Nothing value omits the
        ''' attribute.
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
        ''' Handlers attached here receive the sender and the public property name, including the
        ''' Specified names, after each assignment.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter calls this after storing the new value, with no comparison to the old one,
        ''' so assigning the same value twice raises the event twice. It is Protected so derived
        ''' types can raise the event for their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached. A handler that throws
            ' propagates out of the setter after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Top-level result of the property report: claim history entries, an inquiry history block,
    ''' additional information and attached products. Unlike ClaimsDiscovery, it sets no Order on
    ''' its members. Adding an Order to one of the four members here would require adding one to all
    ''' of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsClaimsDiscoveryPropertyReportResultsDataset
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' With no XmlArray attribute, the serializer still writes a ClaimsHistory container
        ''' element, and the XmlArrayItem attribute names each entry inside it ClaimHistory.
        ''' </summary>
        Private claimsHistoryField() As ClaimsDiscoveryHistory
        
        ''' <summary>
        ''' A single object, not an array. Its class carries the repeated inquiry entries together
        ''' with a label and a developed-section flag.
        ''' </summary>
        Private inquirysHistoryField As InsClaimsDiscoveryPropertyReportResultsDatasetInquirysHistory
        
        Private additionalInformationField As AdditionalInformation
        
        Private attachedProductsField() As AttachedProduct
        
        <System.Xml.Serialization.XmlArrayItemAttribute("ClaimHistory", IsNullable:=false)>  _
        Public Property ClaimsHistory() As ClaimsDiscoveryHistory()
            Get
                Return Me.claimsHistoryField
            End Get
            Set
                Me.claimsHistoryField = value
                Me.RaisePropertyChanged("ClaimsHistory")
            End Set
        End Property
        
        Public Property InquirysHistory() As InsClaimsDiscoveryPropertyReportResultsDatasetInquirysHistory
            Get
                Return Me.inquirysHistoryField
            End Get
            Set
                Me.inquirysHistoryField = value
                Me.RaisePropertyChanged("InquirysHistory")
            End Set
        End Property
        
        Public Property AdditionalInformation() As AdditionalInformation
            Get
                Return Me.additionalInformationField
            End Get
            Set
                Me.additionalInformationField = value
                Me.RaisePropertyChanged("AdditionalInformation")
            End Set
        End Property
        
        ''' <summary>
        ''' Entries are written as AttachedProduct children of an AttachedProducts wrapper, the item
        ''' name coming from the type.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property AttachedProducts() As AttachedProduct()
            Get
                Return Me.attachedProductsField
            End Get
            Set
                Me.attachedProductsField = value
                Me.RaisePropertyChanged("AttachedProducts")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification helper as in ClaimsDiscovery. Each class keeps its own event, so a
        ''' change to a property of a nested object raises only that object's event, not its
        ''' parent's; listeners must subscribe to each nested object separately.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' AnonymousType true maps this class to the unnamed complex type declared inline inside the
    ''' InquirysHistory element. It has no named type in the schema and serves only as that member's
    ''' type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsClaimsDiscoveryPropertyReportResultsDatasetInquirysHistory
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private sectionLabelField As String
        
        Private developedSectionField As YesNo
        
        Private developedSectionFieldSpecified As Boolean
        
        Private inquiryHistoryField() As InquiryHistory
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SectionLabel() As String
            Get
                Return Me.sectionLabelField
            End Get
            Set
                Me.sectionLabelField = value
                Me.RaisePropertyChanged("SectionLabel")
            End Set
        End Property
        
        ''' <summary>
        ''' DevelopedSection uses the YesNo enum. Like the other enum members, it is written only
        ''' when DevelopedSectionSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DevelopedSection() As YesNo
            Get
                Return Me.developedSectionField
            End Get
            Set
                Me.developedSectionField = value
                Me.RaisePropertyChanged("DevelopedSection")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DevelopedSectionSpecified() As Boolean
            Get
                Return Me.developedSectionFieldSpecified
            End Get
            Set
                Me.developedSectionFieldSpecified = value
                Me.RaisePropertyChanged("DevelopedSectionSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlElement on an array, unlike XmlArray, writes the entries flat. Each becomes an
        ''' InquiryHistory element directly inside InquirysHistory, with no extra wrapper, after
        ''' SectionLabel and DevelopedSection as Order 2 dictates. An empty array writes no
        ''' elements, and after reading with no entries present the field stays Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("InquiryHistory", Order:=2)>  _
        Public Property InquiryHistory() As InquiryHistory()
            Get
                Return Me.inquiryHistoryField
            End Get
            Set
                Me.inquiryHistoryField = value
                Me.RaisePropertyChanged("InquiryHistory")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Search dataset of the property report: subjects, mortgages, policies and insurance
    ''' addresses. Each is a wrapped array whose container element takes the property name and whose
    ''' items take the name given in XmlArrayItem.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsClaimsDiscoveryPropertyReportSearchDataset
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Uses ClaimsDiscoveryResultSubject, the same type ClaimsDiscovery.Subjects holds, so a
        ''' change to that type affects both the claim records and this search dataset.
        ''' </summary>
        Private subjectsField() As ClaimsDiscoveryResultSubject
        
        Private mortgagesField() As ResultMortgage
        
        Private policiesField() As PropertyPolicyType
        
        Private insuranceAddressesField() As QualifiedResultAddress
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
        Public Property Subjects() As ClaimsDiscoveryResultSubject()
            Get
                Return Me.subjectsField
            End Get
            Set
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property
        
        ''' <summary>
        ''' Each ResultMortgage entry is written as a Mortgage element. Nothing entries are skipped
        ''' rather than written as nil.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Mortgage", IsNullable:=false)>  _
        Public Property Mortgages() As ResultMortgage()
            Get
                Return Me.mortgagesField
            End Get
            Set
                Me.mortgagesField = value
                Me.RaisePropertyChanged("Mortgages")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Policy", IsNullable:=false)>  _
        Public Property Policies() As PropertyPolicyType()
            Get
                Return Me.policiesField
            End Get
            Set
                Me.policiesField = value
                Me.RaisePropertyChanged("Policies")
            End Set
        End Property
        
        ''' <summary>
        ''' Insurance addresses use QualifiedResultAddress rather than the ClaimAddressType used by
        ''' ClaimsDiscovery.Address, so the two address shapes are not interchangeable.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("InsuranceAddress", IsNullable:=false)>  _
        Public Property InsuranceAddresses() As QualifiedResultAddress()
            Get
                Return Me.insuranceAddressesField
            End Get
            Set
                Me.insuranceAddressesField = value
                Me.RaisePropertyChanged("InsuranceAddresses")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Replacing a whole array raises this dataset's PropertyChanged. Changing an element
        ''' inside the existing array does not, because no setter runs.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
