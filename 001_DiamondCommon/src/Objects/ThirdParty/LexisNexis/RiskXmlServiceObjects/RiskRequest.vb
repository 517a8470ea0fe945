' Defines the serializable data classes for one section of an insurance risk report: a prefill
' administrative sub-group, a current-carrier section, the policy records it lists, and the
' policy-holder and covered-vehicle entries nested under each policy. XmlSerializer reads and
' writes these classes in the rule-plan XML namespace. The Order values fix the sequence of child
' elements, and the choice between XmlArray and XmlElement decides whether a collection gets a
' wrapper element. Each class implements INotifyPropertyChanged the same way: every setter stores
' its value and then calls that class's own RaisePropertyChanged with the property's name.
' Optional value-type members are paired with an ignored ...Specified flag, and callers must set
' that flag together with the value for the value to be written.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' Administrative details of a prefill order. Unlike the other classes here, its members carry
    ''' no Order or element attributes, so each one serializes as a child element named after its
    ''' property. DebuggerStepThrough makes the debugger step over these accessors, and the implicit
    ''' public parameterless constructor must stay for XmlSerializer to create instances on read.
    ''' </summary>
    <Serializable(), _
        System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        System.Diagnostics.DebuggerStepThrough(), _
        System.ComponentModel.DesignerCategoryAttribute("code"), _
        System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class DataPrefillAdminSubGroup
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' String fields left as Nothing produce no element at all on write.
        ''' </summary>
        Private productReferenceField As String

        Private reportUsageField As String

        Private serviceTypeField As String

        ''' <summary>
        ''' A Date has no Specified partner here, so it is written even when never set; in that case
        ''' it goes out as the default Date value, midnight on 1 January of year 1.
        ''' </summary>
        Private receiptDateField As Date

        ''' <summary>
        ''' This is a reference-typed member, so it is omitted from the XML while it is Nothing.
        ''' </summary>
        Private dateTimeOrderedField As PrecisionDateTime

        Private dateCompletedField As Date

        Private specialBillingIdField As String

        ''' <summary>
        ''' Defaults to 0, which cannot be told apart from a real 0 except through the flag below.
        ''' </summary>
        Private timeOfReportField As Integer

        ''' <summary>
        ''' Backing store for TimeOfReportSpecified, which decides whether timeOfReportField is
        ''' serialized.
        ''' </summary>
        Private timeOfReportFieldSpecified As Boolean

        ''' <summary>
        ''' The setter raises PropertyChanged on every assignment, even when the new value equals
        ''' the old one, because no comparison is made.
        ''' </summary>
        Public Property ProductReference() As String
            Get
                Return Me.productReferenceField
            End Get
            Set
                Me.productReferenceField = Value
                Me.RaisePropertyChanged("ProductReference")
            End Set
        End Property

        Public Property ReportUsage() As String
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = Value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property

        Public Property ServiceType() As String
            Get
                Return Me.serviceTypeField
            End Get
            Set
                Me.serviceTypeField = Value
                Me.RaisePropertyChanged("ServiceType")
            End Set
        End Property

        Public Property ReceiptDate() As Date
            Get
                Return Me.receiptDateField
            End Get
            Set
                Me.receiptDateField = Value
                Me.RaisePropertyChanged("ReceiptDate")
            End Set
        End Property

        Public Property DateTimeOrdered() As PrecisionDateTime
            Get
                Return Me.dateTimeOrderedField
            End Get
            Set
                Me.dateTimeOrderedField = Value
                Me.RaisePropertyChanged("DateTimeOrdered")
            End Set
        End Property

        Public Property DateCompleted() As Date
            Get
                Return Me.dateCompletedField
            End Get
            Set
                Me.dateCompletedField = Value
                Me.RaisePropertyChanged("DateCompleted")
            End Set
        End Property

        Public Property SpecialBillingId() As String
            Get
                Return Me.specialBillingIdField
            End Get
            Set
                Me.specialBillingIdField = Value
                Me.RaisePropertyChanged("SpecialBillingId")
            End Set
        End Property

        ''' <summary>
        ''' Assigning here does not set TimeOfReportSpecified. Without that flag the serializer
        ''' drops the element, so a value such as 930 is silently lost unless both properties are
        ''' set.
        ''' </summary>
        Public Property TimeOfReport() As Integer
            Get
                Return Me.timeOfReportField
            End Get
            Set
                Me.timeOfReportField = Value
                Me.RaisePropertyChanged("TimeOfReport")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. XmlSerializer recognises the Specified
        ''' naming pattern, so it reads this flag before writing TimeOfReport and sets it to True
        ''' when it reads that element.
        ''' </summary>
        <XmlIgnoreAttribute()>
        Public Property TimeOfReportSpecified() As Boolean
            Get
                Return Me.timeOfReportFieldSpecified
            End Get
            Set
                Me.timeOfReportFieldSpecified = Value
                Me.RaisePropertyChanged("TimeOfReportSpecified")
            End Set
        End Property

        ''' <summary>
        ''' VB creates a hidden backing field named PropertyChangedEvent for this event, and
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so that derived classes can raise notifications for their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            ' The delegate is copied into a local first, so a handler removed on another thread
            ' between the test and the call cannot turn the call into a null dereference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Not binds more loosely than Is, so this reads as Not (propertyChanged Is Nothing).
            ' With no subscribers, nothing happens.
            If (Not (propertyChanged) Is Nothing) Then
                ' The name string must match the property name exactly, so renaming a property
                ' also means updating the literal in its setter.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Section listing current-carrier data: three message lists and the policy records, serialized
    ''' in the fixed order 0 to 3. Because some members use Order, XmlSerializer requires every
    ''' element member of this class to have one. A new property without an Order makes the
    ''' serializer's construction throw InvalidOperationException.
    ''' </summary>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsCurrentCarrierReportSection
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Array fields start as Nothing. An XmlArray member that is Nothing writes no wrapper
        ''' element.
        ''' </summary>
        Private disclaimerInformationField() As InsuranceReportMessage

        Private messagesField() As InsuranceReportMessage

        Private policyInformationField() As CCPolicyInfoType

        Private consumerStatementsField() As InsuranceReportMessage

        ''' <summary>
        ''' XmlArray wraps the entries in an element named DisclaimerInformation, with each entry
        ''' written as a Message child. Because IsNullable is False, Nothing entries in the array
        ''' are skipped rather than written as nil elements.
        ''' </summary>
        <XmlArray(Order:=0), _
         XmlArrayItem("Message", IsNullable:=False)> _
        Public Property DisclaimerInformation() As InsuranceReportMessage()
            Get
                Return Me.disclaimerInformationField
            End Get
            Set
                Me.disclaimerInformationField = Value
                Me.RaisePropertyChanged("DisclaimerInformation")
            End Set
        End Property

        ''' <summary>
        ''' The items use the same Message name as DisclaimerInformation and ConsumerStatements, so
        ''' only the wrapper element tells the three lists apart when reading.
        ''' </summary>
        <XmlArray(Order:=1), _
         XmlArrayItem("Message", IsNullable:=False)> _
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = Value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        ''' <summary>
        ''' XmlElement on an array gives no wrapper: each record is written directly as a
        ''' PolicyInformation element. For example, two policies produce two consecutive
        ''' PolicyInformation siblings between the Messages and ConsumerStatements wrappers.
        ''' </summary>
        <XmlElement("PolicyInformation", Order:=2)> _
        Public Property PolicyInformation() As CCPolicyInfoType()
            Get
                Return Me.policyInformationField
            End Get
            Set
                Me.policyInformationField = Value
                Me.RaisePropertyChanged("PolicyInformation")
            End Set
        End Property

        ''' <summary>
        ''' Order 3 places this list after every PolicyInformation element.
        ''' </summary>
        <XmlArray(Order:=3), _
          XmlArrayItem("Message", IsNullable:=False)> _
        Public Property ConsumerStatements() As InsuranceReportMessage()
            Get
                Return Me.consumerStatementsField
            End Get
            Set
                Me.consumerStatementsField = Value
                Me.RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each class carries its own copy of this helper because the classes share no base class
        ''' other than Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' One policy record. Elements 0 to 14 follow their Order values, and three members are XML
    ''' attributes on the PolicyInformation element itself, which take no Order.
    ''' </summary>
    <Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class CCPolicyInfoType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Enum-valued, so it has no Nothing state. Whether it is written depends entirely on
        ''' policyStatusFieldSpecified.
        ''' </summary>
        Private policyStatusField As PolicyStatusEnum

        Private policyStatusFieldSpecified As Boolean

        Private carrierNameField As String

        Private ambestNumberField As String

        Private nAICCodeField As String

        Private riskTypeField As CCPolicyRiskType

        Private riskTypeFieldSpecified As Boolean

        ''' <summary>
        ''' Written on every serialization because no Specified flag exists; an unset value produces
        ''' the default Date.
        ''' </summary>
        Private inceptionDateField As Date

        Private inceptionIntervalField As InceptionIntervalType

        Private inceptionIntervalFieldSpecified As Boolean

        Private policyHoldersListField() As CCPolicyHolderInfoType

        Private coveredVehiclesListField() As CCCoveredVehicleInfoType

        Private coveredPropertiesListField() As CCCoveredPropertyInfoType

        ''' <summary>
        ''' A single nested object rather than an array, omitted while it is Nothing.
        ''' </summary>
        Private disputeStatementsField As CCDisputeStatementsType

        ''' <summary>
        ''' Plain strings, unlike the message objects that the section-level ConsumerStatements
        ''' holds.
        ''' </summary>
        Private consumerStatementsField() As String

        Private policyStateCodeField As String

        Private recordStatementsField() As InsuranceReportMessage

        Private cancellationReasonCodeField As String

        ''' <summary>
        ''' Serialized as an attribute and governed by the flag that follows it.
        ''' </summary>
        Private consumerProvidedIndicatorField As YesNo

        Private consumerProvidedIndicatorFieldSpecified As Boolean

        Private policyNumberField As String

        Private policyTypeField As PolicyTypeDefn

        Private policyTypeFieldSpecified As Boolean

        ''' <summary>
        ''' Written as the enum member's XML name, and only when PolicyStatusSpecified is True; a
        ''' status set without the flag is dropped on write.
        ''' </summary>
        <XmlElement(Order:=0)> _
        Public Property PolicyStatus() As PolicyStatusEnum
            Get
                Return Me.policyStatusField
            End Get
            Set
                Me.policyStatusField = Value
                Me.RaisePropertyChanged("PolicyStatus")
            End Set
        End Property

        ''' <summary>
        ''' On read, XmlSerializer sets this to True whenever a PolicyStatus element is present, so
        ''' a False value after reading means the element was absent.
        ''' </summary>
        <XmlIgnoreAttribute()>
        Public Property PolicyStatusSpecified() As Boolean
            Get
                Return Me.policyStatusFieldSpecified
            End Get
            Set
                Me.policyStatusFieldSpecified = Value
                Me.RaisePropertyChanged("PolicyStatusSpecified")
            End Set
        End Property

        <XmlElement(Order:=1)> _
        Public Property CarrierName() As String
            Get
                Return Me.carrierNameField
            End Get
            Set
                Me.carrierNameField = Value
                Me.RaisePropertyChanged("CarrierName")
            End Set
        End Property

        <XmlElement(Order:=2)> _
        Public Property AmbestNumber() As String
            Get
                Return Me.ambestNumberField
            End Get
            Set
                Me.ambestNumberField = Value
                Me.RaisePropertyChanged("AmbestNumber")
            End Set
        End Property

        <XmlElement(Order:=3)> _
        Public Property NAICCode() As String
            Get
                Return Me.nAICCodeField
            End Get
            Set
                Me.nAICCodeField = Value
                Me.RaisePropertyChanged("NAICCode")
            End Set
        End Property

        ''' <summary>
        ''' Like PolicyStatus, this needs RiskTypeSpecified set to appear in the output.
        ''' </summary>
        <XmlElement(Order:=4)> _
        Public Property RiskType() As CCPolicyRiskType
            Get
                Return Me.riskTypeField
            End Get
            Set
                Me.riskTypeField = Value
                Me.RaisePropertyChanged("RiskType")
            End Set
        End Property

        <XmlIgnoreAttribute()>
        Public Property RiskTypeSpecified() As Boolean
            Get
                Return Me.riskTypeFieldSpecified
            End Get
            Set
                Me.riskTypeFieldSpecified = Value
                Me.RaisePropertyChanged("RiskTypeSpecified")
            End Set
        End Property

        <XmlElement(Order:=5)> _
        Public Property InceptionDate() As Date
            Get
                Return Me.inceptionDateField
            End Get
            Set
                Me.inceptionDateField = Value
                Me.RaisePropertyChanged("InceptionDate")
            End Set
        End Property

        ''' <summary>
        ''' An enum that is omitted unless InceptionIntervalSpecified is True, even though
        ''' InceptionDate just before it is written every time.
        ''' </summary>
        <XmlElement(Order:=6)> _
        Public Property InceptionInterval() As InceptionIntervalType
            Get
                Return Me.inceptionIntervalField
            End Get
            Set
                Me.inceptionIntervalField = Value
                Me.RaisePropertyChanged("InceptionInterval")
            End Set
        End Property

        <XmlIgnoreAttribute()>
        Public Property InceptionIntervalSpecified() As Boolean
            Get
                Return Me.inceptionIntervalFieldSpecified
            End Get
            Set
                Me.inceptionIntervalFieldSpecified = Value
                Me.RaisePropertyChanged("InceptionIntervalSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Wrapped in a PolicyHoldersList element with one PolicyHolderInfo child per holder;
        ''' Nothing entries are skipped.
        ''' </summary>
        <XmlArray(Order:=7), _
         XmlArrayItem("PolicyHolderInfo", IsNullable:=False)> _
        Public Property PolicyHoldersList() As CCPolicyHolderInfoType()
            Get
                Return Me.policyHoldersListField
            End Get
            Set
                Me.policyHoldersListField = Value
                Me.RaisePropertyChanged("PolicyHoldersList")
            End Set
        End Property

        ''' <summary>
        ''' Wrapped in a CoveredVehiclesList element with CoveredVehicleInfo children.
        ''' </summary>
        <XmlArray(Order:=8), _
         XmlArrayItem("CoveredVehicleInfo", IsNullable:=False)> _
        Public Property CoveredVehiclesList() As CCCoveredVehicleInfoType()
            Get
                Return Me.coveredVehiclesListField
            End Get
            Set
                Me.coveredVehiclesListField = Value
                Me.RaisePropertyChanged("CoveredVehiclesList")
            End Set
        End Property

        ''' <summary>
        ''' Wrapped in a CoveredPropertiesList element with CoveredPropertyInfo children.
        ''' </summary>
        <XmlArray(Order:=9), _
         XmlArrayItem("CoveredPropertyInfo", IsNullable:=False)> _
        Public Property CoveredPropertiesList() As CCCoveredPropertyInfoType()
            Get
                Return Me.coveredPropertiesListField
            End Get
            Set
                Me.coveredPropertiesListField = Value
                Me.RaisePropertyChanged("CoveredPropertiesList")
            End Set
        End Property

        ''' <summary>
        ''' A single element, so at most one set of dispute statements exists per policy.
        ''' </summary>
        <XmlElement(Order:=10)> _
        Public Property DisputeStatements() As CCDisputeStatementsType
            Get
                Return Me.disputeStatementsField
            End Get
            Set
                Me.disputeStatementsField = Value
                Me.RaisePropertyChanged("DisputeStatements")
            End Set
        End Property

        ''' <summary>
        ''' Each string becomes a NarrativeStatement child inside a ConsumerStatements wrapper,
        ''' which differs from the Message items used at section level.
        ''' </summary>
        <XmlArray(Order:=11), _
         XmlArrayItem("NarrativeStatement", IsNullable:=False)> _
        Public Property ConsumerStatements() As String()
            Get
                Return Me.consumerStatementsField
            End Get
            Set
                Me.consumerStatementsField = Value
                Me.RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property

        <XmlElement(Order:=12)> _
        Public Property PolicyStateCode() As String
            Get
                Return Me.policyStateCodeField
            End Get
            Set
                Me.policyStateCodeField = Value
                Me.RaisePropertyChanged("PolicyStateCode")
            End Set
        End Property

        ''' <summary>
        ''' The items are named Message, as in the section-level lists, but they sit inside this
        ''' policy's RecordStatements wrapper.
        ''' </summary>
        <XmlArray(Order:=13), _
         XmlArrayItem("Message", IsNullable:=False)> _
        Public Property RecordStatements() As InsuranceReportMessage()
            Get
                Return Me.recordStatementsField
            End Get
            Set
                Me.recordStatementsField = Value
                Me.RaisePropertyChanged("RecordStatements")
            End Set
        End Property

        ''' <summary>
        ''' Last of the ordered elements. A new element member needs an Order value, for example 15,
        ''' to keep the sequence valid.
        ''' </summary>
        <XmlElement(Order:=14)> _
        Public Property CancellationReasonCode() As String
            Get
                Return Me.cancellationReasonCodeField
            End Get
            Set
                Me.cancellationReasonCodeField = Value
                Me.RaisePropertyChanged("CancellationReasonCode")
            End Set
        End Property

        ''' <summary>
        ''' XmlAttribute puts this on the policy's element tag rather than as a child, which is why
        ''' it takes no Order.
        ''' </summary>
        <XmlAttributeAttribute()> _
        Public Property ConsumerProvidedIndicator() As YesNo
            Get
                Return Me.consumerProvidedIndicatorField
            End Get
            Set
                Me.consumerProvidedIndicatorField = Value
                Me.RaisePropertyChanged("ConsumerProvidedIndicator")
            End Set
        End Property

        ''' <summary>
        ''' Governs whether the ConsumerProvidedIndicator attribute is emitted at all. It behaves
        ''' like the element flags, but for an attribute.
        ''' </summary>
        <XmlIgnoreAttribute()> _
        Public Property ConsumerProvidedIndicatorSpecified() As Boolean
            Get
                Return Me.consumerProvidedIndicatorFieldSpecified
            End Get
            Set
                Me.consumerProvidedIndicatorFieldSpecified = Value
                Me.RaisePropertyChanged("ConsumerProvidedIndicatorSpecified")
            End Set
        End Property

        ''' <summary>
        ''' A string attribute that is left out of the tag while it is Nothing.
        ''' </summary>
        <XmlAttributeAttribute()> _
        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set
                Me.policyNumberField = Value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        ''' <summary>
        ''' An enum attribute that needs PolicyTypeSpecified set to True to be written.
        ''' </summary>
        <XmlAttributeAttribute()> _
        Public Property PolicyType() As PolicyTypeDefn
            Get
                Return Me.policyTypeField
            End Get
            Set
                Me.policyTypeField = Value
                Me.RaisePropertyChanged("PolicyType")
            End Set
        End Property

        <XmlIgnoreAttribute()> _
        Public Property PolicyTypeSpecified() As Boolean
            Get
                Return Me.policyTypeFieldSpecified
            End Get
            Set
                Me.policyTypeFieldSpecified = Value
                Me.RaisePropertyChanged("PolicyTypeSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' One policy holder on a policy record, with elements in the fixed order 0 to 7.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class CCPolicyHolderInfoType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectUnitNumberField As String

        ''' <summary>
        ''' A nested name object, omitted while it is Nothing.
        ''' </summary>
        Private policyHolderNameField As Name

        Private policyHolderRelationshipField As PolicyHolderRelationshipEnum

        Private policyHolderRelationshipFieldSpecified As Boolean

        ''' <summary>
        ''' The four Date fields in this class have no Specified partners, so each one is always
        ''' serialized, with unset ones carrying the default Date.
        ''' </summary>
        Private policyFromDateField As Date

        Private policyToDateField As Date

        Private startDateField As Date

        ''' <summary>
        ''' Held as text, so no numeric check is applied on read or write.
        ''' </summary>
        Private occurrencesField As String

        Private lastCancelDateField As Date

        <XmlElement(Order:=0)> _
        Public Property SubjectUnitNumber() As String
            Get
                Return Me.subjectUnitNumberField
            End Get
            Set
                Me.subjectUnitNumberField = Value
                Me.RaisePropertyChanged("SubjectUnitNumber")
            End Set
        End Property

        <XmlElement(Order:=1)> _
        Public Property PolicyHolderName() As Name
            Get
                Return Me.policyHolderNameField
            End Get
            Set
                Me.policyHolderNameField = Value
                Me.RaisePropertyChanged("PolicyHolderName")
            End Set
        End Property

        ''' <summary>
        ''' The relationship is written only when PolicyHolderRelationshipSpecified is True.
        ''' </summary>
        <XmlElement(Order:=2)> _
        Public Property PolicyHolderRelationship() As PolicyHolderRelationshipEnum
            Get
                Return Me.policyHolderRelationshipField
            End Get
            Set
                Me.policyHolderRelationshipField = Value
                Me.RaisePropertyChanged("PolicyHolderRelationship")
            End Set
        End Property

        ''' <summary>
        ''' Setting PolicyHolderRelationship alone leaves this False, so both must be assigned for
        ''' the relationship to be written.
        ''' </summary>
        <XmlIgnoreAttribute()> _
        Public Property PolicyHolderRelationshipSpecified() As Boolean
            Get
                Return Me.policyHolderRelationshipFieldSpecified
            End Get
            Set
                Me.policyHolderRelationshipFieldSpecified = Value
                Me.RaisePropertyChanged("PolicyHolderRelationshipSpecified")
            End Set
        End Property

        <XmlElement(Order:=3)> _
        Public Property PolicyFromDate() As Date
            Get
                Return Me.policyFromDateField
            End Get
            Set
                Me.policyFromDateField = Value
                Me.RaisePropertyChanged("PolicyFromDate")
            End Set
        End Property

        <XmlElement(Order:=4)> _
        Public Property PolicyToDate() As Date
            Get
                Return Me.policyToDateField
            End Get
            Set
                Me.policyToDateField = Value
                Me.RaisePropertyChanged("PolicyToDate")
            End Set
        End Property

        <XmlElement(Order:=5)> _
        Public Property StartDate() As Date
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = Value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property

        <XmlElement(Order:=6)> _
        Public Property Occurrences() As String
            Get
                Return Me.occurrencesField
            End Get
            Set
                Me.occurrencesField = Value
                Me.RaisePropertyChanged("Occurrences")
            End Set
        End Property

        ''' <summary>
        ''' Like the other dates here, it is always written, so an unset value reads back as year 1
        ''' rather than as absent.
        ''' </summary>
        <XmlElement(Order:=7)> _
        Public Property LastCancelDate() As Date
            Get
                Return Me.lastCancelDateField
            End Get
            Set
                Me.lastCancelDateField = Value
                Me.RaisePropertyChanged("LastCancelDate")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Fires for the Specified flags as well as the values, so setting both raises two separate
        ''' notifications.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class

    ''' <summary>
    ''' One vehicle covered under a policy, serialized in the fixed order 0 to 8.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class CCCoveredVehicleInfoType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stored as given; nothing here checks its length or characters.
        ''' </summary>
        Private vINNumberField As String

        ''' <summary>
        ''' A string rather than a number, so no range or format is enforced.
        ''' </summary>
        Private vehicleYearField As String

        Private vehicleMakeField As String

        Private vehicleTypeField As VehicleTypeEnum

        Private vehicleTypeFieldSpecified As Boolean

        ''' <summary>
        ''' Here this indicator is an element, unlike ConsumerProvidedIndicator on the policy, which
        ''' is an attribute.
        ''' </summary>
        Private businessUseIndicatorField As YesNo

        Private businessUseIndicatorFieldSpecified As Boolean

        ''' <summary>
        ''' A list of coverage objects, in contrast to the single limits object in the next field.
        ''' </summary>
        Private autocoverageInfoField() As CCAutoCoverageType

        Private autocoverageLimitsInfoField As CCAutoCoverageLimitsType

        ''' <summary>
        ''' A free-text string rather than the YesNo enum used by the other indicators, so it needs
        ''' no Specified flag and is dropped only when it is Nothing.
        ''' </summary>
        Private leasedVehicleIndicatorField As String

        Private lienInfoListField() As LienInfoType

        <XmlElement(Order:=0)> _
        Public Property VINNumber() As String
            Get
                Return Me.vINNumberField
            End Get
            Set
                Me.vINNumberField = Value
                Me.RaisePropertyChanged("VINNumber")
            End Set
        End Property

        <XmlElement(Order:=1)> _
        Public Property VehicleYear() As String
            Get
                Return Me.vehicleYearField
            End Get
            Set
                Me.vehicleYearField = Value
                Me.RaisePropertyChanged("VehicleYear")
            End Set
        End Property

        <XmlElement(Order:=2)> _
        Public Property VehicleMake() As String
            Get
                Return Me.vehicleMakeField
            End Get
            Set
                Me.vehicleMakeField = Value
                Me.RaisePropertyChanged("VehicleMake")
            End Set
        End Property

        <XmlElement(Order:=3)> _
        Public Property VehicleType() As VehicleTypeEnum
            Get
                Return Me.vehicleTypeField
            End Get
            Set
                Me.vehicleTypeField = Value
                Me.RaisePropertyChanged("VehicleType")
            End Set
        End Property

        <XmlIgnoreAttribute()> _
        Public Property VehicleTypeSpecified() As Boolean
            Get
                Return Me.vehicleTypeFieldSpecified
            End Get
            Set
                Me.vehicleTypeFieldSpecified = Value
                Me.RaisePropertyChanged("VehicleTypeSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Written only when BusinessUseIndicatorSpecified is also True.
        ''' </summary>
        <XmlElement(Order:=4)> _
        Public Property BusinessUseIndicator() As YesNo
            Get
                Return Me.businessUseIndicatorField
            End Get
            Set
                Me.businessUseIndicatorField = Value
                Me.RaisePropertyChanged("BusinessUseIndicator")
            End Set
        End Property

        <XmlIgnoreAttribute()> _
        Public Property BusinessUseIndicatorSpecified() As Boolean
            Get
                Return Me.businessUseIndicatorFieldSpecified
            End Get
            Set
                Me.businessUseIndicatorFieldSpecified = Value
                Me.RaisePropertyChanged("BusinessUseIndicatorSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Wrapped in an AutocoverageInfo element with one AutoCoverageType child per entry.
        ''' </summary>
        <XmlArray(Order:=5), _
         XmlArrayItem("AutoCoverageType", IsNullable:=False)> _
        Public Property AutocoverageInfo() As CCAutoCoverageType()
            Get
                Return Me.autocoverageInfoField
            End Get
            Set
                Me.autocoverageInfoField = Value
                Me.RaisePropertyChanged("AutocoverageInfo")
            End Set
        End Property

        ''' <summary>
        ''' A single nested object that is omitted when it is Nothing.
        ''' </summary>
        <XmlElement(Order:=6)> _
        Public Property AutocoverageLimitsInfo() As CCAutoCoverageLimitsType
            Get
                Return Me.autocoverageLimitsInfoField
            End Get
            Set
                Me.autocoverageLimitsInfoField = Value
                Me.RaisePropertyChanged("AutocoverageLimitsInfo")
            End Set
        End Property

        <XmlElement(Order:=7)> _
        Public Property LeasedVehicleIndicator() As String
            Get
                Return Me.leasedVehicleIndicatorField
            End Get
            Set
                Me.leasedVehicleIndicatorField = Value
                Me.RaisePropertyChanged("LeasedVehicleIndicator")
            End Set
        End Property

        ''' <summary>
        ''' Wrapped in a LienInfoList element with LienInfo children; an empty array still writes
        ''' the empty wrapper, while Nothing writes nothing.
        ''' </summary>
        <XmlArray(Order:=8), _
         XmlArrayItem("LienInfo", IsNullable:=False)> _
        Public Property LienInfoList() As LienInfoType()
            Get
                Return Me.lienInfoListField
            End Get
            Set
                Me.lienInfoListField = Value
                Me.RaisePropertyChanged("LienInfoList")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
