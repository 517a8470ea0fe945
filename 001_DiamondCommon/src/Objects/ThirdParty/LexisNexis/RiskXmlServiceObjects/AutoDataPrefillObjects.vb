' Holds sections of a risk and insurance-rules XML response as plain classes that the
' XmlSerializer fills when reading and reads from when writing, all in one shared schema
' namespace. AutoDataPrefillResult is the top-level holder: it points to admin, summary, search,
' driver, vehicle, mileage and additional-product sections and carries its own Messages array,
' while the smaller classes hold status flags, warning text, email checks, marketing scores and
' existing-policy details. Each class keeps one private field per property, and each setter stores
' the value and then raises PropertyChanged with the property name, so listeners see every
' assignment, including those the serializer makes while reading. Boolean and enum values are
' paired with a ...Specified flag that decides whether their element appears in the XML at all. No
' class here validates, parses or converts anything; values stay exactly as read or assigned.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' AnonymousType:=True tells the serializer that the schema defines this type inline inside its
    ''' parent element rather than under a type name of its own; DebuggerStepThrough makes the
    ''' debugger step over these accessors instead of into them.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        Serializable(), _
        DebuggerStepThroughAttribute(), _
        ComponentModel.DesignerCategoryAttribute("code"), _
        XmlType(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class DataprefillSummaryTypeVehicleManagementReport
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Status is a value type, so this field always holds something; whether it is written
        ''' depends on statusFieldSpecified, not on the field itself.
        ''' </summary>
        Private statusField As AutoDataPrefillVMRStatus
        
        ''' <summary>
        ''' XmlSerializer writes Status only while this flag is True, and sets it True when a
        ''' document it reads contains Status; a response without Status leaves Status at its
        ''' default enum value and this flag False, which is how a reader tells absent from present.
        ''' </summary>
        Private statusFieldSpecified As Boolean
        
        Private messagesField() As InsuranceReportMessage
        
        ''' <summary>
        ''' Order 0 here and Order 1 on Messages fix Status before Messages; once Order is used on
        ''' one serialized member, XmlSerializer requires it on every other serialized member of the
        ''' class, so a new element added here needs its own Order or the serializer for this type
        ''' cannot be built.
        ''' </summary>
        <XmlElement(Order:=0)>
        Public Property Status() As AutoDataPrefillVMRStatus
            Get
                Return Me.statusField
            End Get
            Set
                ' The setter has no equality check, so assigning the same value again still raises
                ' PropertyChanged and listeners can receive repeated notifications.
                Me.statusField = value
                ' The name is a plain string literal; renaming the property without updating it
                ' here would make listeners that filter by property name miss the change.
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML; it only steers whether Status is written.
        ''' Setting Status does not set this flag, so code that builds a request must set both or
        ''' the Status element is silently dropped.
        ''' </summary>
        <XmlIgnore()>
        Public Property StatusSpecified() As Boolean
            Get
                Return Me.statusFieldSpecified
            End Get
            Set
                Me.statusFieldSpecified = value
                Me.RaisePropertyChanged("StatusSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Messages becomes a wrapper element holding one Message child per array item; with
        ''' IsNullable False, items that are Nothing are left out rather than written as nil
        ''' elements, and a document without the wrapper leaves this property Nothing.
        ''' </summary>
        <XmlArray(Order:=1), XmlArrayItem("Message", IsNullable:=False)>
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
        ''' Raised by RaisePropertyChanged; when no handler is attached, RaiseEvent does nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a subclass can raise notifications for its own properties; the name passed
        ''' in is not checked against any real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Each section here is a separate object reference that stays Nothing when its element is
    ''' absent; no member carries an XmlElement name, so every element name is taken straight from
    ''' its property name.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        Serializable(), _
        DebuggerStepThroughAttribute(), _
        ComponentModel.DesignerCategoryAttribute("code"), _
        XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class AutoDataPrefillResult
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private messagesField() As InsuranceReportMessage
        
        Private adminField As ADPAdminSectionType
        
        Private summaryField As DataprefillSummaryType
        
        Private searchDataSetField As DataPrefillSearchDataSet
        
        Private driverDiscoveryField As DataPrefillDriverDiscovery
        
        Private vehicleIndentificationField As DataPrefillVINDiscoveredVehicles
        
        ''' <summary>
        ''' Mileage results are kept as an array of MileageResultType, read from and written under
        ''' the VehicleMileageReport wrapper.
        ''' </summary>
        Private vehicleMileageReportField() As MileageResultType

        '20190815 - Added Additional Products
        Private additionalProductsField As AdditionalProducts
                
        ''' <summary>
        ''' No XmlArray attribute is set, so the wrapper element is named after the property,
        ''' Messages, with each array item written as a Message child.
        ''' </summary>
        <XmlArrayItemAttribute("Message", IsNullable:=False)>  _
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
        ''' Assigning a section replaces the whole object and raises PropertyChanged for that
        ''' section only; changes made later inside the assigned object do not raise this class's
        ''' event.
        ''' </summary>
        Public Property Admin() As ADPAdminSectionType
            Get
                Return Me.adminField
            End Get
            Set
                Me.adminField = value
                Me.RaisePropertyChanged("Admin")
            End Set
        End Property
        
        ''' <summary>
        ''' Summary holds a DataprefillSummaryType reference, which is a different type from the
        ''' DataprefillSummaryTypeVehicleManagementReport class above.
        ''' </summary>
        Public Property Summary() As DataprefillSummaryType
            Get
                Return Me.summaryField
            End Get
            Set
                Me.summaryField = value
                Me.RaisePropertyChanged("Summary")
            End Set
        End Property
        
        Public Property SearchDataSet() As DataPrefillSearchDataSet
            Get
                Return Me.searchDataSetField
            End Get
            Set
                Me.searchDataSetField = value
                Me.RaisePropertyChanged("SearchDataSet")
            End Set
        End Property
        
        Public Property DriverDiscovery() As DataPrefillDriverDiscovery
            Get
                Return Me.driverDiscoveryField
            End Get
            Set
                Me.driverDiscoveryField = value
                Me.RaisePropertyChanged("DriverDiscovery")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name comes from the property name, so the XML element must be spelled
        ''' VehicleIndentification exactly as here; renaming the property changes which element is
        ''' read and written.
        ''' </summary>
        Public Property VehicleIndentification() As DataPrefillVINDiscoveredVehicles
            Get
                Return Me.vehicleIndentificationField
            End Get
            Set
                Me.vehicleIndentificationField = value
                Me.RaisePropertyChanged("VehicleIndentification")
            End Set
        End Property
        
        ''' <summary>
        ''' Each mileage array item is written as a MileageResult child inside the
        ''' VehicleMileageReport wrapper; items that are Nothing are skipped.
        ''' </summary>
        <XmlArrayItemAttribute("MileageResult", IsNullable:=False)>  _
        Public Property VehicleMileageReport() As MileageResultType()
            Get
                Return Me.vehicleMileageReportField
            End Get
            Set
                Me.vehicleMileageReportField = value
                Me.RaisePropertyChanged("VehicleMileageReport")
            End Set
        End Property

        '20190815 - Added Additional Products
        Public Property AdditionalProducts() As AdditionalProducts
            Get
                Return Me.additionalProductsField
            End Get
            Set
                ' Same pattern as the other sections: store the reference, then notify with the
                ' literal property name.
                Me.additionalProductsField = value
                Me.RaisePropertyChanged("AdditionalProducts")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Code and Text are both strings, so neither needs a Specified flag: a Nothing value is left
    ''' out of written XML, while an empty string is written as an empty element, and the two cases
    ''' read back differently.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        Serializable(), _
        DebuggerStepThroughAttribute(), _
        ComponentModel.DesignerCategoryAttribute("code"), _
        XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class WarningMessageStruct
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private codeField As String
        
        Private textField As String
        
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property
        
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
                Me.RaisePropertyChanged("Text")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Status is a reference type and is omitted when Nothing, while each Boolean needs its own
    ''' Specified flag because False cannot otherwise be told apart from not sent.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        Serializable(), _
        DebuggerStepThroughAttribute(), _
        ComponentModel.DesignerCategoryAttribute("code"), _
        XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class EmailDeliveryVerifyStruct
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private statusField As String
        
        ''' <summary>
        ''' Reading IsDisposable with the text false gives IsDisposable False and
        ''' IsDisposableSpecified True, while a missing element leaves both False; callers must
        ''' check the flag to tell the two apart.
        ''' </summary>
        Private isDisposableField As Boolean
        
        Private isDisposableFieldSpecified As Boolean
        
        Private isRoleAddressField As Boolean
        
        Private isRoleAddressFieldSpecified As Boolean
        
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property
        
        Public Property IsDisposable() As Boolean
            Get
                Return Me.isDisposableField
            End Get
            Set
                ' Setting IsDisposable does not change IsDisposableSpecified, so a True assigned
                ' here is still not written unless the flag is also set.
                Me.isDisposableField = value
                Me.RaisePropertyChanged("IsDisposable")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML; XmlSerializer reads it to decide whether to
        ''' write IsDisposable and sets it when the element is read.
        ''' </summary>
        <XmlIgnore()>
        Public Property IsDisposableSpecified() As Boolean
            Get
                Return Me.isDisposableFieldSpecified
            End Get
            Set
                Me.isDisposableFieldSpecified = value
                Me.RaisePropertyChanged("IsDisposableSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Works like IsDisposable: its value only reaches the XML when IsRoleAddressSpecified is
        ''' True.
        ''' </summary>
        Public Property IsRoleAddress() As Boolean
            Get
                Return Me.isRoleAddressField
            End Get
            Set
                Me.isRoleAddressField = value
                Me.RaisePropertyChanged("IsRoleAddress")
            End Set
        End Property
        
        ''' <summary>
        ''' Paired with IsRoleAddress in the same way IsDisposableSpecified is paired with
        ''' IsDisposable.
        ''' </summary>
        <XmlIgnore()>
        Public Property IsRoleAddressSpecified() As Boolean
            Get
                Return Me.isRoleAddressFieldSpecified
            End Get
            Set
                Me.isRoleAddressFieldSpecified = value
                Me.RaisePropertyChanged("IsRoleAddressSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one name and value pair as two strings; nothing here ties a Name to a type, so callers
    ''' decide how to read each Value.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        Serializable(), _
        DebuggerStepThroughAttribute(), _
        ComponentModel.DesignerCategoryAttribute("code"), _
        XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class MarketViewFieldStruct
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private nameField As String
        
        Private valueField As String
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every score is held as a string exactly as received; nothing here parses numbers, so a
    ''' caller needing a number must parse it and handle Nothing when the element was absent as well
    ''' as text that is not numeric.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        Serializable(), _
        DebuggerStepThroughAttribute(), _
        ComponentModel.DesignerCategoryAttribute("code"), _
        XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class MarketViewScoreStruct
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each score field below follows one pattern: a string that stays Nothing until the
        ''' serializer or a caller assigns it.
        ''' </summary>
        Private consInsightField As String
        
        Private activityField As String
        
        Private marketingRiskIndexField As String
        
        Private marketingAttractIndexField As String
        
        Private marketingNonStandardRiskIndexField As String
        
        Private spanishLanguagePreferenceField As String
        
        Private channelPreferenceDirectField As String
        
        Private channelPreferenceExclusiveField As String
        
        Private channelPreferenceIndependentField As String
        
        Private channelPreferenceCombinedField As String
        
        Private prospectSurvivalField As String
        
        Private premiumPotentialField As String
        
        Private annuityField As String
        
        Private longTermCareField As String
        
        Private medSuppField As String
        
        Private mortgageProtectionField As String
        
        Private lifeAttritionField As String
        
        Private finalExpenseField As String
        
        Private customCompeteAllstateField As String
        
        Private customCompeteTravelersField As String
        
        Private targetModel1Field As String
        
        Private targetModel2Field As String
        
        Private targetModel3Field As String
        
        Private targetModel4Field As String
        
        Private targetModel5Field As String
        
        Public Property ConsInsight() As String
            Get
                Return Me.consInsightField
            End Get
            Set
                Me.consInsightField = value
                Me.RaisePropertyChanged("ConsInsight")
            End Set
        End Property
        
        Public Property Activity() As String
            Get
                Return Me.activityField
            End Get
            Set
                Me.activityField = value
                Me.RaisePropertyChanged("Activity")
            End Set
        End Property
        
        Public Property MarketingRiskIndex() As String
            Get
                Return Me.marketingRiskIndexField
            End Get
            Set
                Me.marketingRiskIndexField = value
                Me.RaisePropertyChanged("MarketingRiskIndex")
            End Set
        End Property
        
        Public Property MarketingAttractIndex() As String
            Get
                Return Me.marketingAttractIndexField
            End Get
            Set
                Me.marketingAttractIndexField = value
                Me.RaisePropertyChanged("MarketingAttractIndex")
            End Set
        End Property
        
        Public Property MarketingNonStandardRiskIndex() As String
            Get
                Return Me.marketingNonStandardRiskIndexField
            End Get
            Set
                Me.marketingNonStandardRiskIndexField = value
                Me.RaisePropertyChanged("MarketingNonStandardRiskIndex")
            End Set
        End Property
        
        Public Property SpanishLanguagePreference() As String
            Get
                Return Me.spanishLanguagePreferenceField
            End Get
            Set
                Me.spanishLanguagePreferenceField = value
                Me.RaisePropertyChanged("SpanishLanguagePreference")
            End Set
        End Property
        
        Public Property ChannelPreferenceDirect() As String
            Get
                Return Me.channelPreferenceDirectField
            End Get
            Set
                Me.channelPreferenceDirectField = value
                Me.RaisePropertyChanged("ChannelPreferenceDirect")
            End Set
        End Property
        
        Public Property ChannelPreferenceExclusive() As String
            Get
                Return Me.channelPreferenceExclusiveField
            End Get
            Set
                Me.channelPreferenceExclusiveField = value
                Me.RaisePropertyChanged("ChannelPreferenceExclusive")
            End Set
        End Property
        
        Public Property ChannelPreferenceIndependent() As String
            Get
                Return Me.channelPreferenceIndependentField
            End Get
            Set
                Me.channelPreferenceIndependentField = value
                Me.RaisePropertyChanged("ChannelPreferenceIndependent")
            End Set
        End Property
        
        Public Property ChannelPreferenceCombined() As String
            Get
                Return Me.channelPreferenceCombinedField
            End Get
            Set
                Me.channelPreferenceCombinedField = value
                Me.RaisePropertyChanged("ChannelPreferenceCombined")
            End Set
        End Property
        
        Public Property ProspectSurvival() As String
            Get
                Return Me.prospectSurvivalField
            End Get
            Set
                Me.prospectSurvivalField = value
                Me.RaisePropertyChanged("ProspectSurvival")
            End Set
        End Property
        
        Public Property PremiumPotential() As String
            Get
                Return Me.premiumPotentialField
            End Get
            Set
                Me.premiumPotentialField = value
                Me.RaisePropertyChanged("PremiumPotential")
            End Set
        End Property
        
        Public Property Annuity() As String
            Get
                Return Me.annuityField
            End Get
            Set
                Me.annuityField = value
                Me.RaisePropertyChanged("Annuity")
            End Set
        End Property
        
        Public Property LongTermCare() As String
            Get
                Return Me.longTermCareField
            End Get
            Set
                Me.longTermCareField = value
                Me.RaisePropertyChanged("LongTermCare")
            End Set
        End Property
        
        Public Property MedSupp() As String
            Get
                Return Me.medSuppField
            End Get
            Set
                Me.medSuppField = value
                Me.RaisePropertyChanged("MedSupp")
            End Set
        End Property
        
        Public Property MortgageProtection() As String
            Get
                Return Me.mortgageProtectionField
            End Get
            Set
                Me.mortgageProtectionField = value
                Me.RaisePropertyChanged("MortgageProtection")
            End Set
        End Property
        
        Public Property LifeAttrition() As String
            Get
                Return Me.lifeAttritionField
            End Get
            Set
                Me.lifeAttritionField = value
                Me.RaisePropertyChanged("LifeAttrition")
            End Set
        End Property
        
        Public Property FinalExpense() As String
            Get
                Return Me.finalExpenseField
            End Get
            Set
                Me.finalExpenseField = value
                Me.RaisePropertyChanged("FinalExpense")
            End Set
        End Property
        
        Public Property CustomCompeteAllstate() As String
            Get
                Return Me.customCompeteAllstateField
            End Get
            Set
                Me.customCompeteAllstateField = value
                Me.RaisePropertyChanged("CustomCompeteAllstate")
            End Set
        End Property
        
        Public Property CustomCompeteTravelers() As String
            Get
                Return Me.customCompeteTravelersField
            End Get
            Set
                Me.customCompeteTravelersField = value
                Me.RaisePropertyChanged("CustomCompeteTravelers")
            End Set
        End Property
        
        ''' <summary>
        ''' The five target model slots are independent strings with no ordering or dependency
        ''' between them.
        ''' </summary>
        Public Property TargetModel1() As String
            Get
                Return Me.targetModel1Field
            End Get
            Set
                Me.targetModel1Field = value
                Me.RaisePropertyChanged("TargetModel1")
            End Set
        End Property
        
        Public Property TargetModel2() As String
            Get
                Return Me.targetModel2Field
            End Get
            Set
                Me.targetModel2Field = value
                Me.RaisePropertyChanged("TargetModel2")
            End Set
        End Property
        
        Public Property TargetModel3() As String
            Get
                Return Me.targetModel3Field
            End Get
            Set
                Me.targetModel3Field = value
                Me.RaisePropertyChanged("TargetModel3")
            End Set
        End Property
        
        Public Property TargetModel4() As String
            Get
                Return Me.targetModel4Field
            End Get
            Set
                Me.targetModel4Field = value
                Me.RaisePropertyChanged("TargetModel4")
            End Set
        End Property
        
        Public Property TargetModel5() As String
            Get
                Return Me.targetModel5Field
            End Get
            Set
                Me.targetModel5Field = value
                Me.RaisePropertyChanged("TargetModel5")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once for each property assignment on this object, with the property name as it is
        ''' written in the setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' All four values are strings, so identifiers survive unchanged through a round trip; a policy
    ''' number of 00123 stays 00123 rather than becoming a number 123.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        Serializable(), _
        DebuggerStepThroughAttribute(), _
        ComponentModel.DesignerCategoryAttribute("code"), _
        XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ExistingPolicyStruct
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private lineOfBusinessField As String
        
        Private aMBestNumberField As String
        
        Private policyNumberField As String
        
        Private agentIDField As String
        
        Public Property LineOfBusiness() As String
            Get
                Return Me.lineOfBusinessField
            End Get
            Set
                Me.lineOfBusinessField = value
                Me.RaisePropertyChanged("LineOfBusiness")
            End Set
        End Property
        
        ''' <summary>
        ''' The element name follows the property name AMBestNumber, not the field name
        ''' aMBestNumberField, so only renaming the property changes the XML.
        ''' </summary>
        Public Property AMBestNumber() As String
            Get
                Return Me.aMBestNumberField
            End Get
            Set
                Me.aMBestNumberField = value
                Me.RaisePropertyChanged("AMBestNumber")
            End Set
        End Property
        
        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' AgentID is written under its own AgentID element and, like the other strings, is left
        ''' out when Nothing.
        ''' </summary>
        Public Property AgentID() As String
            Get
                Return Me.agentIDField
            End Get
            Set
                Me.agentIDField = value
                Me.RaisePropertyChanged("AgentID")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification helper as in the other classes; each class declares its own copy
        ''' because none of them shares a base class.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
