' Plain data classes that XmlSerializer fills from, or writes out as, a motor vehicle record reply
' in the urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 XML namespace. InsMVRResponse is the root:
' it holds one InsMVRSubjectReport and arrays of violation reports and messages. The subject
' report carries an array of InsMVRLicenseDetails, and each InsMVRViolationReport carries an array
' of InsMVRStandardViolation entries. Every property setter stores its value and then raises
' PropertyChanged with the property's own name, so bound views see each assignment. Optional
' elements are paired with a Boolean ...Specified property that tells the serializer whether the
' element was present.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsMVRStandardViolation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing fields hold the deserialized values; the element sequence in XML comes from the
        ''' Order values on the properties (0 to 9), not from the order of these fields.
        ''' </summary>
        Private standardViolationCodeField As String

        Private standardViolationCodeDescField As String

        Private customerSpecificCodeField As String

        Private violationSeverityCodeField As String

        Private additionalUnderwritingField As InsMVRAdditionalUnderwriting

        ''' <summary>
        ''' Companion flag for additionalUnderwritingField: XmlSerializer writes
        ''' AdditionalUnderwriting only while this is True and sets it to True when the element is
        ''' read. Code that fills the value by hand must also set the flag, or the element is
        ''' silently dropped on output.
        ''' </summary>
        Private additionalUnderwritingFieldSpecified As Boolean

        Private commercialHazardousField As InsMVRCommercialHazardous

        ''' <summary>
        ''' Same Specified rule as above, applied to CommercialHazardous.
        ''' </summary>
        Private commercialHazardousFieldSpecified As Boolean

        Private pointsAssignedField As InsMVRPointsAssigned

        ''' <summary>
        ''' Same Specified rule, applied to PointsAssigned; reading a reply with no PointsAssigned
        ''' element leaves this False.
        ''' </summary>
        Private pointsAssignedFieldSpecified As Boolean

        ''' <summary>
        ''' Unlike its neighbours, SpeedingOvertheLimit has no Specified companion, so nothing in
        ''' this class gates whether it is written out beyond the field itself.
        ''' </summary>
        Private speedingOvertheLimitField As InsMVRSpeedingOvertheLimit

        Private violationClassificationField As InsMVRViolationClassification

        ''' <summary>
        ''' Same Specified rule, applied to ViolationClassification.
        ''' </summary>
        Private violationClassificationFieldSpecified As Boolean

        Private lNViolationIndicatorField As InsMVRLNViolationIndicator

        ''' <summary>
        ''' Same Specified rule, applied to LNViolationIndicator.
        ''' </summary>
        Private lNViolationIndicatorFieldSpecified As Boolean

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property StandardViolationCode() As String
            Get
                ' Getters return the stored field directly; no defaulting or validation is applied
                ' on read.
                Return Me.standardViolationCodeField
            End Get
            Set
                ' The value is stored before the event is raised, so handlers that read the
                ' property back see the new value.
                Me.standardViolationCodeField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' including each assignment the serializer makes while reading XML.
                Me.RaisePropertyChanged("StandardViolationCode")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property StandardViolationCodeDesc() As String
            Get
                Return Me.standardViolationCodeDescField
            End Get
            Set
                Me.standardViolationCodeDescField = value
                Me.RaisePropertyChanged("StandardViolationCodeDesc")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property CustomerSpecificCode() As String
            Get
                Return Me.customerSpecificCodeField
            End Get
            Set
                Me.customerSpecificCodeField = value
                Me.RaisePropertyChanged("CustomerSpecificCode")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ViolationSeverityCode() As String
            Get
                Return Me.violationSeverityCodeField
            End Get
            Set
                Me.violationSeverityCodeField = value
                Me.RaisePropertyChanged("ViolationSeverityCode")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property AdditionalUnderwriting() As InsMVRAdditionalUnderwriting
            Get
                ' Reading this alone does not tell whether the element was present; check
                ' AdditionalUnderwritingSpecified as well.
                Return Me.additionalUnderwritingField
            End Get
            Set
                Me.additionalUnderwritingField = value
                Me.RaisePropertyChanged("AdditionalUnderwriting")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AdditionalUnderwritingSpecified() As Boolean
            Get
                ' XmlIgnore keeps this flag itself out of the XML, while the serializer still
                ' consults it by its name pattern, so renaming either member breaks the pairing.
                Return Me.additionalUnderwritingFieldSpecified
            End Get
            Set
                ' Setting False while a value is stored keeps the value in memory but omits the
                ' element from serialized output.
                Me.additionalUnderwritingFieldSpecified = value
                Me.RaisePropertyChanged("AdditionalUnderwritingSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property CommercialHazardous() As InsMVRCommercialHazardous
            Get
                Return Me.commercialHazardousField
            End Get
            Set
                Me.commercialHazardousField = value
                Me.RaisePropertyChanged("CommercialHazardous")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CommercialHazardousSpecified() As Boolean
            Get
                Return Me.commercialHazardousFieldSpecified
            End Get
            Set
                Me.commercialHazardousFieldSpecified = value
                Me.RaisePropertyChanged("CommercialHazardousSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property PointsAssigned() As InsMVRPointsAssigned
            Get
                Return Me.pointsAssignedField
            End Get
            Set
                Me.pointsAssignedField = value
                Me.RaisePropertyChanged("PointsAssigned")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PointsAssignedSpecified() As Boolean
            Get
                Return Me.pointsAssignedFieldSpecified
            End Get
            Set
                Me.pointsAssignedFieldSpecified = value
                Me.RaisePropertyChanged("PointsAssignedSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property SpeedingOvertheLimit() As InsMVRSpeedingOvertheLimit
            Get
                ' SpeedingOvertheLimit sits at Order 7. Once any element in a class carries Order,
                ' XmlSerializer requires it on every element, so a new property here needs its own
                ' Order value.
                Return Me.speedingOvertheLimitField
            End Get
            Set
                Me.speedingOvertheLimitField = value
                Me.RaisePropertyChanged("SpeedingOvertheLimit")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property ViolationClassification() As InsMVRViolationClassification
            Get
                Return Me.violationClassificationField
            End Get
            Set
                Me.violationClassificationField = value
                Me.RaisePropertyChanged("ViolationClassification")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ViolationClassificationSpecified() As Boolean
            Get
                Return Me.violationClassificationFieldSpecified
            End Get
            Set
                Me.violationClassificationFieldSpecified = value
                Me.RaisePropertyChanged("ViolationClassificationSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property LNViolationIndicator() As InsMVRLNViolationIndicator
            Get
                Return Me.lNViolationIndicatorField
            End Get
            Set
                Me.lNViolationIndicatorField = value
                Me.RaisePropertyChanged("LNViolationIndicator")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LNViolationIndicatorSpecified() As Boolean
            Get
                Return Me.lNViolationIndicatorFieldSpecified
            End Get
            Set
                Me.lNViolationIndicatorFieldSpecified = value
                Me.RaisePropertyChanged("LNViolationIndicatorSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Raised by RaisePropertyChanged after each setter stores its value; with no handlers
        ''' attached, RaiseEvent does nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared by all setters in this class. The name passed must match the property name
        ''' exactly, since listeners match on that string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is always this instance and a new PropertyChangedEventArgs is built per
            ' call; handlers run synchronously on the setting thread before the setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsMVRViolationReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Paired with violationTypeFieldSpecified below under the same Specified rule; without the
        ''' flag a default ViolationType could not be told apart from a missing one.
        ''' </summary>
        Private violationTypeField As InsMVRViolationType

        Private violationTypeFieldSpecified As Boolean

        ''' <summary>
        ''' Properties in this class carry no Order, so XmlSerializer takes element sequence from
        ''' member order; adding Order to one property would require it on all of them.
        ''' </summary>
        Private descriptionField As String

        ''' <summary>
        ''' A Date with no Specified flag is always written, and when the element is absent on read
        ''' it stays at the default Date value (midnight, January 1 of year 1) rather than Nothing.
        ''' </summary>
        Private violationSuspensionDateField As Date

        ''' <summary>
        ''' Same Date rule as the suspension date: a default value here means either the element was
        ''' missing or it held that minimum date.
        ''' </summary>
        Private convictionReinstateDateField As Date

        ''' <summary>
        ''' Serialized as a ViolationDescriptions wrapper element holding one ViolationDescription
        ''' child per string. A Nothing array omits the wrapper, while an empty wrapper on read
        ''' yields a zero-length array.
        ''' </summary>
        Private violationDescriptionsField() As String

        Private stateViolationCodeField As String

        ''' <summary>
        ''' Points is kept as a String, so any numeric use must parse it and handle text that is
        ''' empty or not a number.
        ''' </summary>
        Private pointsField As String

        ''' <summary>
        ''' Serialized as a StandardViolations wrapper with one StandardViolation child per entry,
        ''' each mapped through InsMVRStandardViolation and its ordered elements.
        ''' </summary>
        Private standardViolationsField() As InsMVRStandardViolation

        ''' <summary>
        ''' Plain string with no Specified flag; a Nothing value is omitted on output, and an absent
        ''' element leaves Nothing on read.
        ''' </summary>
        Private unidentifiableRawDataField As String

        '''<remarks/>
        Public Property ViolationType() As InsMVRViolationType
            Get
                ' Meaningful only when ViolationTypeSpecified is True; otherwise this holds the
                ' enum's default member.
                Return Me.violationTypeField
            End Get
            Set
                Me.violationTypeField = value
                Me.RaisePropertyChanged("ViolationType")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ViolationTypeSpecified() As Boolean
            Get
                Return Me.violationTypeFieldSpecified
            End Get
            Set
                Me.violationTypeFieldSpecified = value
                Me.RaisePropertyChanged("ViolationTypeSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        '''<remarks/>
        Public Property ViolationSuspensionDate() As Date
            Get
                Return Me.violationSuspensionDateField
            End Get
            Set
                Me.violationSuspensionDateField = value
                Me.RaisePropertyChanged("ViolationSuspensionDate")
            End Set
        End Property

        '''<remarks/>
        Public Property ConvictionReinstateDate() As Date
            Get
                Return Me.convictionReinstateDateField
            End Get
            Set
                Me.convictionReinstateDateField = value
                Me.RaisePropertyChanged("ConvictionReinstateDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ViolationDescription", IsNullable:=false)>  _
        Public Property ViolationDescriptions() As String()
            Get
                ' The array instance is returned as-is, so changing its elements alters this
                ' object without raising PropertyChanged; only assigning a new array raises the
                ' event.
                Return Me.violationDescriptionsField
            End Get
            Set
                Me.violationDescriptionsField = value
                Me.RaisePropertyChanged("ViolationDescriptions")
            End Set
        End Property

        '''<remarks/>
        Public Property StateViolationCode() As String
            Get
                Return Me.stateViolationCodeField
            End Get
            Set
                Me.stateViolationCodeField = value
                Me.RaisePropertyChanged("StateViolationCode")
            End Set
        End Property

        '''<remarks/>
        Public Property Points() As String
            Get
                Return Me.pointsField
            End Get
            Set
                Me.pointsField = value
                Me.RaisePropertyChanged("Points")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("StandardViolation", IsNullable:=false)>  _
        Public Property StandardViolations() As InsMVRStandardViolation()
            Get
                Return Me.standardViolationsField
            End Get
            Set
                ' Replacing the array raises the event once; changes inside the array are not
                ' reported.
                Me.standardViolationsField = value
                Me.RaisePropertyChanged("StandardViolations")
            End Set
        End Property

        '''<remarks/>
        Public Property UnidentifiableRawData() As String
            Get
                Return Me.unidentifiableRawDataField
            End Get
            Set
                Me.unidentifiableRawDataField = value
                Me.RaisePropertyChanged("UnidentifiableRawData")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event and raiser, because they share no common base beyond
        ''' Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsMVRLicenseDetails
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' License fields are all strings or Dates with no Specified flags, so absent strings read
        ''' as Nothing and absent dates read as the default Date value.
        ''' </summary>
        Private licenseClassField As String

        Private stateField As String

        ''' <summary>
        ''' Both dates are always written on output, even when never set, and then carry the default
        ''' Date value.
        ''' </summary>
        Private issuedDateField As Date

        Private expireDateField As Date

        Private licenseStatusField As String

        Private licenseRestrictionsField As String

        '''<remarks/>
        Public Property LicenseClass() As String
            Get
                ' Getters and setters follow the same store-then-notify pattern as the other
                ' classes.
                Return Me.licenseClassField
            End Get
            Set
                Me.licenseClassField = value
                Me.RaisePropertyChanged("LicenseClass")
            End Set
        End Property

        '''<remarks/>
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
                Me.RaisePropertyChanged("State")
            End Set
        End Property

        '''<remarks/>
        Public Property IssuedDate() As Date
            Get
                Return Me.issuedDateField
            End Get
            Set
                Me.issuedDateField = value
                Me.RaisePropertyChanged("IssuedDate")
            End Set
        End Property

        '''<remarks/>
        Public Property ExpireDate() As Date
            Get
                Return Me.expireDateField
            End Get
            Set
                Me.expireDateField = value
                Me.RaisePropertyChanged("ExpireDate")
            End Set
        End Property

        '''<remarks/>
        Public Property LicenseStatus() As String
            Get
                Return Me.licenseStatusField
            End Get
            Set
                Me.licenseStatusField = value
                Me.RaisePropertyChanged("LicenseStatus")
            End Set
        End Property

        '''<remarks/>
        Public Property LicenseRestrictions() As String
            Get
                Return Me.licenseRestrictionsField
            End Get
            Set
                Me.licenseRestrictionsField = value
                Me.RaisePropertyChanged("LicenseRestrictions")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsMVRSubjectReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Name and AddressType are types declared elsewhere in this namespace and are serialized
        ''' as nested elements.
        ''' </summary>
        Private nameField As Name

        Private addressField As AddressType

        ''' <summary>
        ''' BirthDate has no Specified flag, so a missing birth date reads as the default Date value
        ''' and is always written back out.
        ''' </summary>
        Private birthDateField As Date

        ''' <summary>
        ''' Stored and serialized as plain text with no masking or formatting in this class.
        ''' </summary>
        Private sSNField As String

        Private requestedAsAKAField As String

        Private heightField As String

        Private weightField As String

        ''' <summary>
        ''' Gender is a GenderEnum value and is written only while genderFieldSpecified is True.
        ''' </summary>
        Private genderField As GenderEnum

        ''' <summary>
        ''' Set True by the serializer when a Gender element is read; callers that assign Gender by
        ''' hand must also set this for it to be written.
        ''' </summary>
        Private genderFieldSpecified As Boolean

        Private eyeColorField As String

        Private hairColorField As String

        ''' <summary>
        ''' Serialized as a LicenseDetails wrapper holding LicenseDetail children, one per
        ''' InsMVRLicenseDetails entry.
        ''' </summary>
        Private licenseDetailsField() As InsMVRLicenseDetails

        '''<remarks/>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        '''<remarks/>
        Public Property BirthDate() As Date
            Get
                Return Me.birthDateField
            End Get
            Set
                Me.birthDateField = value
                Me.RaisePropertyChanged("BirthDate")
            End Set
        End Property

        '''<remarks/>
        Public Property SSN() As String
            Get
                Return Me.sSNField
            End Get
            Set
                Me.sSNField = value
                Me.RaisePropertyChanged("SSN")
            End Set
        End Property

        '''<remarks/>
        Public Property RequestedAsAKA() As String
            Get
                Return Me.requestedAsAKAField
            End Get
            Set
                Me.requestedAsAKAField = value
                Me.RaisePropertyChanged("RequestedAsAKA")
            End Set
        End Property

        '''<remarks/>
        Public Property Height() As String
            Get
                Return Me.heightField
            End Get
            Set
                Me.heightField = value
                Me.RaisePropertyChanged("Height")
            End Set
        End Property

        '''<remarks/>
        Public Property Weight() As String
            Get
                Return Me.weightField
            End Get
            Set
                Me.weightField = value
                Me.RaisePropertyChanged("Weight")
            End Set
        End Property

        '''<remarks/>
        Public Property Gender() As GenderEnum
            Get
                ' Read together with GenderSpecified, because a False flag leaves this at the
                ' enum's default member.
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property GenderSpecified() As Boolean
            Get
                Return Me.genderFieldSpecified
            End Get
            Set
                Me.genderFieldSpecified = value
                Me.RaisePropertyChanged("GenderSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property EyeColor() As String
            Get
                Return Me.eyeColorField
            End Get
            Set
                Me.eyeColorField = value
                Me.RaisePropertyChanged("EyeColor")
            End Set
        End Property

        '''<remarks/>
        Public Property HairColor() As String
            Get
                Return Me.hairColorField
            End Get
            Set
                Me.hairColorField = value
                Me.RaisePropertyChanged("HairColor")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("LicenseDetail", IsNullable:=false)>  _
        Public Property LicenseDetails() As InsMVRLicenseDetails()
            Get
                ' The stored array is returned directly; callers must check for Nothing before
                ' indexing, since an absent wrapper leaves it unset.
                Return Me.licenseDetailsField
            End Get
            Set
                Me.licenseDetailsField = value
                Me.RaisePropertyChanged("LicenseDetails")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsMVRResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Root of the reply: element order is SubjectReport, then MVRViolations, then Messages,
        ''' fixed by Order values 0, 1 and 2.
        ''' </summary>
        Private subjectReportField As InsMVRSubjectReport

        ''' <summary>
        ''' Serialized under an MVRViolations wrapper with one MVRViolation child per
        ''' InsMVRViolationReport; IsNullable False means a Nothing entry is not written as a nil
        ''' element.
        ''' </summary>
        Private mVRViolationsField() As InsMVRViolationReport

        ''' <summary>
        ''' Messages use the InsMVRMessage type, declared elsewhere, under a Messages wrapper with
        ''' Message children; absent on read leaves Nothing.
        ''' </summary>
        Private messagesField() As InsMVRMessage

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SubjectReport() As InsMVRSubjectReport
            Get
                ' Nothing when the reply has no SubjectReport element, so callers must check
                ' before reading nested fields.
                Return Me.subjectReportField
            End Get
            Set
                Me.subjectReportField = value
                Me.RaisePropertyChanged("SubjectReport")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("MVRViolation", IsNullable:=false)>  _
        Public Property MVRViolations() As InsMVRViolationReport()
            Get
                ' The array may be Nothing or zero-length, depending on whether the wrapper
                ' element was absent or empty.
                Return Me.mVRViolationsField
            End Get
            Set
                ' Replacing the array raises the event once, and edits to its entries raise events
                ' only on those entries.
                Me.mVRViolationsField = value
                Me.RaisePropertyChanged("MVRViolations")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Messages() As InsMVRMessage()
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        ''' <summary>
        ''' Listeners on the root are told only when one of its three properties is reassigned, not
        ''' when nested objects change.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The same store-then-notify helper as in the other classes, scoped to this root
            ' object.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
