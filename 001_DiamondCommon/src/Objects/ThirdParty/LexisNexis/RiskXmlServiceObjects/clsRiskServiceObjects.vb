' Defines the data objects for XML risk-rule messages: an address with coordinates and high-risk
' indicators, and criminal-report records made of an event, the agency on that event, and a
' judicial charge with its prosecution and court outcomes. XmlSerializer maps each public
' read/write property to an element of the same name in the namespace set on its type, so the
' property names here are the wire format. Every setter stores the new value first and then raises
' PropertyChanged through its class's own RaisePropertyChanged, so a listener that reads the
' property sees the new value. Nested objects link the graph in one direction only: an event holds
' its agency and a judicial charge holds two offense charges, while no type keeps a reference back
' to its parent.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

#Region "Address"

    ''' <summary>
    ''' Address record exchanged with the service; XmlType puts its elements in the fixed namespace,
    ''' so a reader that expects any other namespace will not match them. DebuggerStepThrough makes
    ''' the debugger step over these accessors, and DesignerCategory("code") makes the designer open
    ''' the class as plain code.
    ''' </summary>
    <System.Serializable>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class AddressGeoTypeEx
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' The street parts (number, pre-direction, name, suffix, post-direction, unit) are stored
        ''' apart from StreetAddress1/StreetAddress2; no code here builds one from the other, so a
        ''' caller that changes one set must update the other itself.
        ''' </summary>
        Private streetNumberField As String

        Private streetPreDirectionField As String

        Private streetNameField As String

        Private streetSuffixField As String

        Private streetPostDirectionField As String

        Private unitDesignationField As String

        Private unitNumberField As String

        ''' <summary>
        ''' Free-text address lines, carried next to the parsed parts above; a Nothing value leaves
        ''' the element out of the XML, while an empty string writes an empty element.
        ''' </summary>
        Private streetAddress1Field As String

        Private streetAddress2Field As String

        Private cityField As String

        Private stateField As String

        ''' <summary>
        ''' ZIP parts are strings, so leading zeros survive a round trip: "01234" stays "01234",
        ''' where an Integer would turn it into 1234 on output.
        ''' </summary>
        Private zip5Field As String

        Private zip4Field As String

        Private countyField As String

        ''' <summary>
        ''' PostalCode is a separate value from Zip5/Zip4, and nothing here checks that they agree.
        ''' </summary>
        Private postalCodeField As String

        ''' <summary>
        ''' Combined state/city/ZIP text, kept on its own; setting State, City or Zip5 does not
        ''' rebuild it.
        ''' </summary>
        Private stateCityZipField As String

        ''' <summary>
        ''' Coordinates are kept as text and are not parsed or range-checked here; a caller that
        ''' needs numbers must convert them and handle text that does not parse.
        ''' </summary>
        Private latitudeField As String

        Private longitudeField As String

        ''' <summary>
        ''' Array of indicator objects; Nothing means none were supplied, and the wrapper element is
        ''' then left out of the XML.
        ''' </summary>
        Private highRiskIndicatorsField As LEIRRiskIndicator()

        ''' <summary>
        ''' With no XmlElement override, the element name is the property name, so renaming this
        ''' property also renames the element that is read and written.
        ''' </summary>
        Public Property StreetNumber() As String
            Get
                Return Me.streetNumberField
            End Get
            Set(ByVal value As String)
                Me.streetNumberField = value
                ' The string passed to RaisePropertyChanged must match the property name exactly;
                ' after a rename, a stale literal makes bindings miss the change while the code
                ' still compiles.
                Me.RaisePropertyChanged("StreetNumber")
            End Set
        End Property

        Public Property StreetPreDirection() As String
            Get
                Return Me.streetPreDirectionField
            End Get
            Set(ByVal value As String)
                Me.streetPreDirectionField = value
                Me.RaisePropertyChanged("StreetPreDirection")
            End Set
        End Property

        Public Property StreetName() As String
            Get
                Return Me.streetNameField
            End Get
            Set(ByVal value As String)
                Me.streetNameField = value
                Me.RaisePropertyChanged("StreetName")
            End Set
        End Property

        Public Property StreetSuffix() As String
            Get
                Return Me.streetSuffixField
            End Get
            Set(ByVal value As String)
                Me.streetSuffixField = value
                Me.RaisePropertyChanged("StreetSuffix")
            End Set
        End Property

        Public Property StreetPostDirection() As String
            Get
                Return Me.streetPostDirectionField
            End Get
            Set(ByVal value As String)
                Me.streetPostDirectionField = value
                Me.RaisePropertyChanged("StreetPostDirection")
            End Set
        End Property

        Public Property UnitDesignation() As String
            Get
                Return Me.unitDesignationField
            End Get
            Set(ByVal value As String)
                Me.unitDesignationField = value
                Me.RaisePropertyChanged("UnitDesignation")
            End Set
        End Property

        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set(ByVal value As String)
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        Public Property StreetAddress1() As String
            Get
                Return Me.streetAddress1Field
            End Get
            Set(ByVal value As String)
                Me.streetAddress1Field = value
                Me.RaisePropertyChanged("StreetAddress1")
            End Set
        End Property

        Public Property StreetAddress2() As String
            Get
                Return Me.streetAddress2Field
            End Get
            Set(ByVal value As String)
                Me.streetAddress2Field = value
                Me.RaisePropertyChanged("StreetAddress2")
            End Set
        End Property

        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set(ByVal value As String)
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property

        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set(ByVal value As String)
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property

        Public Property Zip5() As String
            Get
                Return Me.zip5Field
            End Get
            Set(ByVal value As String)
                Me.zip5Field = value
                Me.RaisePropertyChanged("Zip5")
            End Set
        End Property

        Public Property Zip4() As String
            Get
                Return Me.zip4Field
            End Get
            Set(ByVal value As String)
                Me.zip4Field = value
                Me.RaisePropertyChanged("Zip4")
            End Set
        End Property

        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set(ByVal value As String)
                Me.countyField = value
                Me.RaisePropertyChanged("County")
            End Set
        End Property

        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set(ByVal value As String)
                Me.postalCodeField = value
                Me.RaisePropertyChanged("PostalCode")
            End Set
        End Property

        Public Property StateCityZip() As String
            Get
                Return Me.stateCityZipField
            End Get
            Set(ByVal value As String)
                Me.stateCityZipField = value
                Me.RaisePropertyChanged("StateCityZip")
            End Set
        End Property

        Public Property Latitude() As String
            Get
                Return Me.latitudeField
            End Get
            Set(ByVal value As String)
                Me.latitudeField = value
                Me.RaisePropertyChanged("Latitude")
            End Set
        End Property

        Public Property Longitude() As String
            Get
                Return Me.longitudeField
            End Get
            Set(ByVal value As String)
                Me.longitudeField = value
                Me.RaisePropertyChanged("Longitude")
            End Set
        End Property

        ''' <summary>
        ''' Written as a HighRiskIndicators wrapper with one HighRiskIndicator child per entry; with
        ''' IsNullable:=False, a Nothing entry is skipped rather than written as a nil element, so
        ''' an array of three with one Nothing produces two children.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("HighRiskIndicator", IsNullable:=False)>
        Public Property HighRiskIndicators() As LEIRRiskIndicator()
            Get
                Return Me.highRiskIndicatorsField
            End Get
            Set(ByVal value As LEIRRiskIndicator())
                ' Only assigning a whole new array raises the event; changing an element inside
                ' the existing array, or a property of one indicator, raises nothing on this
                ' address.
                Me.highRiskIndicatorsField = value
                Me.RaisePropertyChanged("HighRiskIndicators")
            End Set
        End Property

        ''' <summary>
        ''' Listeners such as data-binding views attach here; a freshly constructed or deserialized
        ''' instance has no subscribers until one is added.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared by every setter in the class and Protected, so a derived class can announce its
        ''' own properties through the same path.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the delegate field that Visual Basic creates behind the
            ' event; copying it into a local means a handler removed on another thread between the
            ' check and the call cannot leave a Nothing delegate to invoke.
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent

            ' With no subscribers the delegate is Nothing, and the call is skipped rather than
            ' throwing.
            If (Not (propertyChanged) Is Nothing) Then
                ' Fires on every assignment, even when the new value equals the old one, because
                ' nothing compares the two first; listeners must tolerate repeated notifications.
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

#Region "SexCrim"

    <System.Serializable>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class MatrixCrimReportEvent
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Event record of a criminal report. The Date fields have no matching Specified flags, so
        ''' they are always serialized; a date never assigned is written as DateTime.MinValue rather
        ''' than being omitted.
        ''' </summary>
        Private sortDateField As [Date]

        Private arrestDateField As [Date]

        Private statusStartDateField As [Date]

        Private scheduledEndDateField As [Date]

        Private actualEndDateField As [Date]

        Private entryDateField As [Date]

        Private lastUpdateDateField As [Date]

        ''' <summary>
        ''' Codes and status values are kept as raw strings; this class neither validates them nor
        ''' maps them to enumerations.
        ''' </summary>
        Private eventTypeField As String

        Private stateSpecificFieldsField As String

        Private arrestTrackingNumberField As String

        Private restrictedServiceField As String

        Private statusChangeField As String

        Private suspendedStatusField As String

        ''' <summary>
        ''' The only nested object on the event; it is held by reference, so two events given the
        ''' same agency instance share it.
        ''' </summary>
        Private agencyField As MatrixCrimReportAgency

        Private status1Field As String

        Private status2Field As String

        Private noFingerprintClassField As String

        ''' <summary>
        ''' An Integer cannot be Nothing, so whether the element is present is tracked by the paired
        ''' Specified flag below instead of by the value.
        ''' </summary>
        Private modifyCountField As Integer

        ''' <summary>
        ''' Follows the XmlSerializer naming pattern MemberSpecified: False leaves ModifyCount out
        ''' of the output, and reading XML that contains the element sets it to True.
        ''' </summary>
        Private modifyCountFieldSpecified As Boolean

        ''' <summary>
        ''' Each date is written as an xs:dateTime value, because no DataType override narrows it to
        ''' a plain date.
        ''' </summary>
        Public Property SortDate() As [Date]
            Get
                Return Me.sortDateField
            End Get
            Set
                ' A Set block with no parameter list receives the implicit value parameter, which
                ' has the property's type; behavior matches the explicit ByVal form used by the
                ' address class.
                Me.sortDateField = value
                Me.RaisePropertyChanged("SortDate")
            End Set
        End Property

        Public Property ArrestDate() As [Date]
            Get
                Return Me.arrestDateField
            End Get
            Set
                Me.arrestDateField = value
                Me.RaisePropertyChanged("ArrestDate")
            End Set
        End Property

        Public Property StatusStartDate() As [Date]
            Get
                Return Me.statusStartDateField
            End Get
            Set
                Me.statusStartDateField = value
                Me.RaisePropertyChanged("StatusStartDate")
            End Set
        End Property

        Public Property ScheduledEndDate() As [Date]
            Get
                Return Me.scheduledEndDateField
            End Get
            Set
                Me.scheduledEndDateField = value
                Me.RaisePropertyChanged("ScheduledEndDate")
            End Set
        End Property

        Public Property ActualEndDate() As [Date]
            Get
                Return Me.actualEndDateField
            End Get
            Set
                Me.actualEndDateField = value
                Me.RaisePropertyChanged("ActualEndDate")
            End Set
        End Property

        Public Property EntryDate() As [Date]
            Get
                Return Me.entryDateField
            End Get
            Set
                Me.entryDateField = value
                Me.RaisePropertyChanged("EntryDate")
            End Set
        End Property

        Public Property LastUpdateDate() As [Date]
            Get
                Return Me.lastUpdateDateField
            End Get
            Set
                Me.lastUpdateDateField = value
                Me.RaisePropertyChanged("LastUpdateDate")
            End Set
        End Property

        Public Property EventType() As String
            Get
                Return Me.eventTypeField
            End Get
            Set
                Me.eventTypeField = value
                Me.RaisePropertyChanged("EventType")
            End Set
        End Property

        Public Property StateSpecificFields() As String
            Get
                Return Me.stateSpecificFieldsField
            End Get
            Set
                Me.stateSpecificFieldsField = value
                Me.RaisePropertyChanged("StateSpecificFields")
            End Set
        End Property

        Public Property ArrestTrackingNumber() As String
            Get
                Return Me.arrestTrackingNumberField
            End Get
            Set
                Me.arrestTrackingNumberField = value
                Me.RaisePropertyChanged("ArrestTrackingNumber")
            End Set
        End Property

        Public Property RestrictedService() As String
            Get
                Return Me.restrictedServiceField
            End Get
            Set
                Me.restrictedServiceField = value
                Me.RaisePropertyChanged("RestrictedService")
            End Set
        End Property

        Public Property StatusChange() As String
            Get
                Return Me.statusChangeField
            End Get
            Set
                Me.statusChangeField = value
                Me.RaisePropertyChanged("StatusChange")
            End Set
        End Property

        Public Property SuspendedStatus() As String
            Get
                Return Me.suspendedStatusField
            End Get
            Set
                Me.suspendedStatusField = value
                Me.RaisePropertyChanged("SuspendedStatus")
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored agency object itself, so callers change the same instance the event
        ''' holds.
        ''' </summary>
        Public Property Agency() As MatrixCrimReportAgency
            Get
                Return Me.agencyField
            End Get
            Set
                ' Replacing the agency raises "Agency" on the event, but edits made afterward to
                ' the agency's own properties raise PropertyChanged only on the agency, so a
                ' listener that needs both must subscribe to each object.
                Me.agencyField = value
                Me.RaisePropertyChanged("Agency")
            End Set
        End Property

        Public Property Status1() As String
            Get
                Return Me.status1Field
            End Get
            Set
                Me.status1Field = value
                Me.RaisePropertyChanged("Status1")
            End Set
        End Property

        Public Property Status2() As String
            Get
                Return Me.status2Field
            End Get
            Set
                Me.status2Field = value
                Me.RaisePropertyChanged("Status2")
            End Set
        End Property

        Public Property NoFingerprintClass() As String
            Get
                Return Me.noFingerprintClassField
            End Get
            Set
                Me.noFingerprintClassField = value
                Me.RaisePropertyChanged("NoFingerprintClass")
            End Set
        End Property

        ''' <summary>
        ''' Setting this property does not touch ModifyCountSpecified: ModifyCount = 3 with the flag
        ''' left False writes no ModifyCount element, and the value 3 reaches the XML only after
        ''' ModifyCountSpecified is also set to True.
        ''' </summary>
        Public Property ModifyCount() As Integer
            Get
                Return Me.modifyCountField
            End Get
            Set
                Me.modifyCountField = value
                Me.RaisePropertyChanged("ModifyCount")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; the serializer still reads it by name to
        ''' decide whether ModifyCount is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ModifyCountSpecified() As Boolean
            Get
                Return Me.modifyCountFieldSpecified
            End Get
            Set
                ' Raises its own notification, separate from ModifyCount, so a listener can react
                ' when the field switches between present and absent.
                Me.modifyCountFieldSpecified = value
                Me.RaisePropertyChanged("ModifyCountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Declared independently of the address class's event; each class owns its own subscriber
        ''' list.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same notification path as the address class: store first, then announce, so handlers see
        ''' the updated value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A local snapshot of the event's backing delegate, so the Nothing check and the
            ' invoke use the same delegate.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            ' The check covers an event with no handlers attached, which is the normal state right
            ' after deserialization.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.Serializable>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class MatrixCrimReportAgency
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Agency reference nested under an event; its three string values are passed through
        ''' unchanged, and a Nothing value leaves that element out.
        ''' </summary>
        Private agencyIdField As String

        Private agencyIdCodeField As String

        Private agencyCaseNumberField As String

        ''' <summary>
        ''' Because AgencyId and AgencyIdCode are separate strings, nothing ties one to the other,
        ''' and either may be present without the other.
        ''' </summary>
        Public Property AgencyId() As String
            Get
                Return Me.agencyIdField
            End Get
            Set
                Me.agencyIdField = value
                Me.RaisePropertyChanged("AgencyId")
            End Set
        End Property

        Public Property AgencyIdCode() As String
            Get
                Return Me.agencyIdCodeField
            End Get
            Set
                Me.agencyIdCodeField = value
                Me.RaisePropertyChanged("AgencyIdCode")
            End Set
        End Property

        Public Property AgencyCaseNumber() As String
            Get
                Return Me.agencyCaseNumberField
            End Get
            Set
                Me.agencyCaseNumberField = value
                Me.RaisePropertyChanged("AgencyCaseNumber")
            End Set
        End Property

        ''' <summary>
        ''' Subscribers to the agency receive its changes directly; the event that holds the agency
        ''' is not notified of them.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Uses the same snapshot-then-invoke pattern as the other classes, with the agency as
        ''' sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    <System.Serializable>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>
    <System.Diagnostics.DebuggerStepThroughAttribute()>
    <System.ComponentModel.DesignerCategoryAttribute("code")>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Partial Public Class MatrixCrimReportJudicialCharge
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Charge record covering arrest, prosecution, court and sentence outcomes, plus dates;
        ''' like the event, its Date fields have no Specified flags and are always written.
        ''' </summary>
        Private arrestChargeNumberField As String

        Private arrestChargeStatusField As String

        Private arrestChargeLevelDegreeField As String

        Private stateSpecificFieldsField As String

        ''' <summary>
        ''' Prosecution and court charges share one type but are separate instances; changing one
        ''' never affects the other unless a caller assigns the same object to both.
        ''' </summary>
        Private prosecutionChargeField As MatrixCrimReportOffenseCharge

        Private prosecutionDispositionCodeField As String

        ''' <summary>
        ''' Each disposition date sits beside its code rather than inside the charge object, so
        ''' replacing ProsecutionCharge or CourtCharge leaves the related code and date unchanged.
        ''' </summary>
        Private prosecutionDispositionDateField As [Date]

        Private courtChargeField As MatrixCrimReportOffenseCharge

        Private courtDispositionCodeField As String

        Private courtDispositionDateField As [Date]

        Private sentenceDateField As [Date]

        ''' <summary>
        ''' Lengths, amounts and time served are kept as text with no numeric parsing, so their
        ''' format is whatever the XML carries, and callers must convert them themselves.
        ''' </summary>
        Private probationLengthField As String

        Private communityControlField As String

        Private driverLicenseSuspensionLengthField As String

        Private courtFineField As String

        Private restitutionField As String

        Private courtCostField As String

        Private sentenceLiteralField As String

        ''' <summary>
        ''' String array of provision codes; Nothing leaves the wrapper element out of the XML
        ''' entirely.
        ''' </summary>
        Private courtProvisionCodesField() As String

        Private courtTimeServedField As String

        Private counselTypeField As String

        Private pleaTypeField As String

        Private trialTypeField As String

        Private finalDispositionField As String

        ''' <summary>
        ''' The field name is used exactly as it appears in the element name; renaming either breaks
        ''' the match with the XML.
        ''' </summary>
        Private ccCsIndictatorField As String

        Private ccCsOffenseReferenceField As String

        Private sentenceConfinementField As String

        Private sentenceProvisionField As String

        Private sentenceDocketNumberField As String

        Private sentenceStatusField As String

        Private confinementLengthField As String

        Private suspendedConfinementField As String

        Private entryDateField As [Date]

        Private lastUpdateDateField As [Date]

        Private judicialAppealDateField As [Date]

        ''' <summary>
        ''' Same presence pattern as on the event: the Integer value is written only when the paired
        ''' Specified flag is True.
        ''' </summary>
        Private modifyCountField As Integer

        Private modifyCountFieldSpecified As Boolean

        ''' <summary>
        ''' A Boolean defaults to False, so without its Specified flag an absent element and an
        ''' explicit False would look the same; the flag keeps the two apart.
        ''' </summary>
        Private domesticViolenceFlagField As Boolean

        Private domesticViolenceFlagFieldSpecified As Boolean

        ''' <summary>
        ''' Another pass-through string, with no checks applied when it is set.
        ''' </summary>
        Private fillerToBeKnownField As String

        Private noFingerprintClassField As String

        Public Property ArrestChargeNumber() As String
            Get
                Return Me.arrestChargeNumberField
            End Get
            Set
                Me.arrestChargeNumberField = value
                Me.RaisePropertyChanged("ArrestChargeNumber")
            End Set
        End Property

        Public Property ArrestChargeStatus() As String
            Get
                Return Me.arrestChargeStatusField
            End Get
            Set
                Me.arrestChargeStatusField = value
                Me.RaisePropertyChanged("ArrestChargeStatus")
            End Set
        End Property

        Public Property ArrestChargeLevelDegree() As String
            Get
                Return Me.arrestChargeLevelDegreeField
            End Get
            Set
                Me.arrestChargeLevelDegreeField = value
                Me.RaisePropertyChanged("ArrestChargeLevelDegree")
            End Set
        End Property

        Public Property StateSpecificFields() As String
            Get
                Return Me.stateSpecificFieldsField
            End Get
            Set
                Me.stateSpecificFieldsField = value
                Me.RaisePropertyChanged("StateSpecificFields")
            End Set
        End Property

        ''' <summary>
        ''' Assigning Nothing removes the nested element from the output, since a reference member
        ''' left Nothing is not written.
        ''' </summary>
        Public Property ProsecutionCharge() As MatrixCrimReportOffenseCharge
            Get
                Return Me.prosecutionChargeField
            End Get
            Set
                Me.prosecutionChargeField = value
                Me.RaisePropertyChanged("ProsecutionCharge")
            End Set
        End Property

        Public Property ProsecutionDispositionCode() As String
            Get
                Return Me.prosecutionDispositionCodeField
            End Get
            Set
                Me.prosecutionDispositionCodeField = value
                Me.RaisePropertyChanged("ProsecutionDispositionCode")
            End Set
        End Property

        Public Property ProsecutionDispositionDate() As [Date]
            Get
                Return Me.prosecutionDispositionDateField
            End Get
            Set
                Me.prosecutionDispositionDateField = value
                Me.RaisePropertyChanged("ProsecutionDispositionDate")
            End Set
        End Property

        ''' <summary>
        ''' Same type as ProsecutionCharge and serialized the same way, but under the CourtCharge
        ''' element name.
        ''' </summary>
        Public Property CourtCharge() As MatrixCrimReportOffenseCharge
            Get
                Return Me.courtChargeField
            End Get
            Set
                Me.courtChargeField = value
                Me.RaisePropertyChanged("CourtCharge")
            End Set
        End Property

        Public Property CourtDispositionCode() As String
            Get
                Return Me.courtDispositionCodeField
            End Get
            Set
                Me.courtDispositionCodeField = value
                Me.RaisePropertyChanged("CourtDispositionCode")
            End Set
        End Property

        Public Property CourtDispositionDate() As [Date]
            Get
                Return Me.courtDispositionDateField
            End Get
            Set
                Me.courtDispositionDateField = value
                Me.RaisePropertyChanged("CourtDispositionDate")
            End Set
        End Property

        Public Property SentenceDate() As [Date]
            Get
                Return Me.sentenceDateField
            End Get
            Set
                Me.sentenceDateField = value
                Me.RaisePropertyChanged("SentenceDate")
            End Set
        End Property

        Public Property ProbationLength() As String
            Get
                Return Me.probationLengthField
            End Get
            Set
                Me.probationLengthField = value
                Me.RaisePropertyChanged("ProbationLength")
            End Set
        End Property

        Public Property CommunityControl() As String
            Get
                Return Me.communityControlField
            End Get
            Set
                Me.communityControlField = value
                Me.RaisePropertyChanged("CommunityControl")
            End Set
        End Property

        Public Property DriverLicenseSuspensionLength() As String
            Get
                Return Me.driverLicenseSuspensionLengthField
            End Get
            Set
                Me.driverLicenseSuspensionLengthField = value
                Me.RaisePropertyChanged("DriverLicenseSuspensionLength")
            End Set
        End Property

        Public Property CourtFine() As String
            Get
                Return Me.courtFineField
            End Get
            Set
                Me.courtFineField = value
                Me.RaisePropertyChanged("CourtFine")
            End Set
        End Property

        Public Property Restitution() As String
            Get
                Return Me.restitutionField
            End Get
            Set
                Me.restitutionField = value
                Me.RaisePropertyChanged("Restitution")
            End Set
        End Property

        Public Property CourtCost() As String
            Get
                Return Me.courtCostField
            End Get
            Set
                Me.courtCostField = value
                Me.RaisePropertyChanged("CourtCost")
            End Set
        End Property

        Public Property SentenceLiteral() As String
            Get
                Return Me.sentenceLiteralField
            End Get
            Set
                Me.sentenceLiteralField = value
                Me.RaisePropertyChanged("SentenceLiteral")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a CourtProvisionCodes wrapper with one CourtProvisionCode child per
        ''' string; with IsNullable:=False, {"A", Nothing, "B"} produces two children, and on
        ''' reading the array holds only the codes that were present.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("CourtProvisionCode", IsNullable:=False)>
        Public Property CourtProvisionCodes() As String()
            Get
                Return Me.courtProvisionCodesField
            End Get
            Set
                ' Only a whole-array assignment raises the event; writing into an element of the
                ' current array raises nothing.
                Me.courtProvisionCodesField = value
                Me.RaisePropertyChanged("CourtProvisionCodes")
            End Set
        End Property

        Public Property CourtTimeServed() As String
            Get
                Return Me.courtTimeServedField
            End Get
            Set
                Me.courtTimeServedField = value
                Me.RaisePropertyChanged("CourtTimeServed")
            End Set
        End Property

        Public Property CounselType() As String
            Get
                Return Me.counselTypeField
            End Get
            Set
                Me.counselTypeField = value
                Me.RaisePropertyChanged("CounselType")
            End Set
        End Property

        Public Property PleaType() As String
            Get
                Return Me.pleaTypeField
            End Get
            Set
                Me.pleaTypeField = value
                Me.RaisePropertyChanged("PleaType")
            End Set
        End Property

        Public Property TrialType() As String
            Get
                Return Me.trialTypeField
            End Get
            Set
                Me.trialTypeField = value
                Me.RaisePropertyChanged("TrialType")
            End Set
        End Property

        Public Property FinalDisposition() As String
            Get
                Return Me.finalDispositionField
            End Get
            Set
                Me.finalDispositionField = value
                Me.RaisePropertyChanged("FinalDisposition")
            End Set
        End Property

        Public Property CcCsIndictator() As String
            Get
                Return Me.ccCsIndictatorField
            End Get
            Set
                Me.ccCsIndictatorField = value
                Me.RaisePropertyChanged("CcCsIndictator")
            End Set
        End Property

        Public Property CcCsOffenseReference() As String
            Get
                Return Me.ccCsOffenseReferenceField
            End Get
            Set
                Me.ccCsOffenseReferenceField = value
                Me.RaisePropertyChanged("CcCsOffenseReference")
            End Set
        End Property

        Public Property SentenceConfinement() As String
            Get
                Return Me.sentenceConfinementField
            End Get
            Set
                Me.sentenceConfinementField = value
                Me.RaisePropertyChanged("SentenceConfinement")
            End Set
        End Property

        Public Property SentenceProvision() As String
            Get
                Return Me.sentenceProvisionField
            End Get
            Set
                Me.sentenceProvisionField = value
                Me.RaisePropertyChanged("SentenceProvision")
            End Set
        End Property

        Public Property SentenceDocketNumber() As String
            Get
                Return Me.sentenceDocketNumberField
            End Get
            Set
                Me.sentenceDocketNumberField = value
                Me.RaisePropertyChanged("SentenceDocketNumber")
            End Set
        End Property

        Public Property SentenceStatus() As String
            Get
                Return Me.sentenceStatusField
            End Get
            Set
                Me.sentenceStatusField = value
                Me.RaisePropertyChanged("SentenceStatus")
            End Set
        End Property

        Public Property ConfinementLength() As String
            Get
                Return Me.confinementLengthField
            End Get
            Set
                Me.confinementLengthField = value
                Me.RaisePropertyChanged("ConfinementLength")
            End Set
        End Property

        Public Property SuspendedConfinement() As String
            Get
                Return Me.suspendedConfinementField
            End Get
            Set
                Me.suspendedConfinementField = value
                Me.RaisePropertyChanged("SuspendedConfinement")
            End Set
        End Property

        Public Property EntryDate() As [Date]
            Get
                Return Me.entryDateField
            End Get
            Set
                Me.entryDateField = value
                Me.RaisePropertyChanged("EntryDate")
            End Set
        End Property

        Public Property LastUpdateDate() As [Date]
            Get
                Return Me.lastUpdateDateField
            End Get
            Set
                Me.lastUpdateDateField = value
                Me.RaisePropertyChanged("LastUpdateDate")
            End Set
        End Property

        Public Property JudicialAppealDate() As [Date]
            Get
                Return Me.judicialAppealDateField
            End Get
            Set
                Me.judicialAppealDateField = value
                Me.RaisePropertyChanged("JudicialAppealDate")
            End Set
        End Property

        ''' <summary>
        ''' Setting a value alone does not make it appear in the XML; the caller must also set
        ''' ModifyCountSpecified to True.
        ''' </summary>
        Public Property ModifyCount() As Integer
            Get
                Return Me.modifyCountField
            End Get
            Set
                Me.modifyCountField = value
                Me.RaisePropertyChanged("ModifyCount")
            End Set
        End Property

        ''' <summary>
        ''' Hidden from the XML by XmlIgnore and used by the serializer only to decide whether
        ''' ModifyCount is written.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ModifyCountSpecified() As Boolean
            Get
                Return Me.modifyCountFieldSpecified
            End Get
            Set
                Me.modifyCountFieldSpecified = value
                Me.RaisePropertyChanged("ModifyCountSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Setting True while DomesticViolenceFlagSpecified stays False writes no element, so the
        ''' receiver cannot tell that the flag was set.
        ''' </summary>
        Public Property DomesticViolenceFlag() As Boolean
            Get
                Return Me.domesticViolenceFlagField
            End Get
            Set
                Me.domesticViolenceFlagField = value
                Me.RaisePropertyChanged("DomesticViolenceFlag")
            End Set
        End Property

        ''' <summary>
        ''' On reading, True means the XML carried the flag element, whichever value it held; False
        ''' means the element was absent, and DomesticViolenceFlag then holds its default of False.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property DomesticViolenceFlagSpecified() As Boolean
            Get
                Return Me.domesticViolenceFlagFieldSpecified
            End Get
            Set
                ' Flipping the flag raises its own notification, separate from changes to the
                ' flag's value.
                Me.domesticViolenceFlagFieldSpecified = value
                Me.RaisePropertyChanged("DomesticViolenceFlagSpecified")
            End Set
        End Property

        Public Property FillerToBeKnown() As String
            Get
                Return Me.fillerToBeKnownField
            End Get
            Set
                Me.fillerToBeKnownField = value
                Me.RaisePropertyChanged("FillerToBeKnown")
            End Set
        End Property

        Public Property NoFingerprintClass() As String
            Get
                Return Me.noFingerprintClassField
            End Get
            Set
                Me.noFingerprintClassField = value
                Me.RaisePropertyChanged("NoFingerprintClass")
            End Set
        End Property

        ''' <summary>
        ''' The subscriber list belongs to this charge alone; changes inside the nested offense
        ''' charges are not forwarded to it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Invoked by every setter in this class after the field is stored.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A snapshot of the backing delegate, so a handler removed between the check and the
            ' call cannot cause a null invocation.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            If (Not (propertyChanged) Is Nothing) Then
                ' The event arguments carry only the property name, so a listener must read the
                ' property again to get the new value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

#End Region

End Namespace
