' Models one parole record from the risk service's criminal report: supervision terms and dates,
' identity and physical description, prison and release details, status flags, and nested offense
' and consumer statement lists. The XML serializer creates the object and calls each setter as it
' reads an element, then reads the getters back when writing. Each setter stores its field and
' then raises PropertyChanged under its own name. Integer and Boolean members come in pairs with
' an XmlIgnore'd Specified flag that decides whether the value element is written and records
' whether it was present on read; the Date members have no such flag.
Option Strict On
Option Explicit On


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' DebuggerStepThrough makes the debugger pass over these accessors when stepping. Serializable
    ''' lets the fields take part in runtime serialization as well as XML serialization.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class FcraInsCrimReportParoleEx
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ActualEndDate, ScheduledEndDate and StartDate are plain Date values, so a term the
        ''' service sent without an end date cannot be told apart from one set to the minimum Date
        ''' value.
        ''' </summary>
        Private actualEndDateField As [Date]
        
        Private countyField As String
        
        Private currentStatusField As String
        
        ''' <summary>
        ''' Length is kept as text, so whatever wording the service sends passes through unparsed,
        ''' unlike LongestTimeToServe, which uses the Duration type.
        ''' </summary>
        Private lengthField As String
        
        Private scheduledEndDateField As [Date]
        
        Private startDateField As [Date]
        
        Private dateReportedField As [Date]
        
        Private pubicSaftyIdField As String
        
        Private inmateIdField As String
        
        Private paroleInAbsentiaIdField As String
        
        Private nameField As Name
        
        Private raceField As String
        
        Private genderField As String
        
        Private dOBField As [Date]
        
        Private countyOfBirthField As String
        
        Private stateOfBirthField As String
        
        ''' <summary>
        ''' Height is split across two integers: a height of 5 ft 10 in arrives as HeightFeet 5 and
        ''' HeightInches 10, and each part has its own Specified flag.
        ''' </summary>
        Private heightFeetField As Integer
        
        ''' <summary>
        ''' This is the backing flag for HeightFeetSpecified. When it is False, the serializer skips
        ''' the HeightFeet element, so the default 0 is never written for a missing height.
        ''' </summary>
        Private heightFeetFieldSpecified As Boolean
        
        Private heightInchesField As Integer
        
        Private heightInchesFieldSpecified As Boolean
        
        Private weightInPoundsField As Integer
        
        Private weightInPoundsFieldSpecified As Boolean
        
        Private hairColorField As String
        
        Private skinColorField As String
        
        Private eyeColorField As String
        
        ''' <summary>
        ''' Each mark is kept as free text. After reading, the array holds one entry per SMT
        ''' element; it is empty for an empty wrapper and Nothing when the wrapper is absent.
        ''' </summary>
        Private scarsMarksTattoosField() As String
        
        Private prisonFacilityTypeField As String
        
        Private prisonFacilityNameField As String
        
        Private admittedDateField As [Date]
        
        Private prisonStatusField As String
        
        Private lastReceiveOrDepartCodeField As String
        
        Private lastReceiveOrDepartCDateField As [Date]
        
        Private recordCreatedTimeStampField As TimeStamp
        
        Private currentStatusFlagField As String
        
        Private currentStatusEffectiveDateField As [Date]
        
        Private paroleRegionField As String
        
        Private supervisingOfficeField As String
        
        Private supervisingOfficerNameField As String
        
        Private supervisingOfficerPhoneField As String
        
        Private lastKnownResidenceField As AddressGeoType
        
        Private releaseArrivalDateField As [Date]
        
        Private releaseTypeField As String
        
        Private releaseCountyField As String
        
        Private legalResidenceCountyField As String
        
        Private lastParoleReviewDateField As [Date]
        
        ''' <summary>
        ''' OffenseCount is read from its own element and is not computed from Offenses, so the two
        ''' can differ, and nothing here keeps them in step.
        ''' </summary>
        Private offenseCountField As Integer
        
        Private offenseCountFieldSpecified As Boolean
        
        ''' <summary>
        ''' Each of the four Boolean flags needs its Specified partner, because without it False
        ''' would mean both "not reported" and "reported as false".
        ''' </summary>
        Private is3GOffenderField As Boolean
        
        Private is3GOffenderFieldSpecified As Boolean
        
        Private isViolentOffenderField As Boolean
        
        Private isViolentOffenderFieldSpecified As Boolean
        
        Private isSexOffenderField As Boolean
        
        Private isSexOffenderFieldSpecified As Boolean
        
        Private isOnViolentOffenderProgramField As Boolean
        
        Private isOnViolentOffenderProgramFieldSpecified As Boolean
        
        Private longestTimeToServeField As Duration
        
        Private longestTimeToServeDescriptionField As String
        
        Private dischargeDateField As [Date]
        
        ''' <summary>
        ''' The offense and statement arrays start as Nothing and stay that way when their wrapper
        ''' element is absent, so callers must check before looping over them.
        ''' </summary>
        Private offensesField() As CrimReportParoleOffense
        
        Private consumerStatementsField() As InsConsumerStatement
        
        ''' <summary>
        ''' The getter returns the stored field with no conversion. The setter assigns first and
        ''' raises the event second, so a handler reading ActualEndDate sees the new date.
        ''' </summary>
        Public Property ActualEndDate() As [Date]
            Get
                Return Me.actualEndDateField
            End Get
            Set
                Me.actualEndDateField = value
                Me.RaisePropertyChanged("ActualEndDate")
            End Set
        End Property
        
        ''' <summary>
        ''' County and the other String members are copied as sent: Nothing means the element was
        ''' absent, and an empty string means it was present but empty.
        ''' </summary>
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
                Me.RaisePropertyChanged("County")
            End Set
        End Property
        
        Public Property CurrentStatus() As String
            Get
                Return Me.currentStatusField
            End Get
            Set
                Me.currentStatusField = value
                Me.RaisePropertyChanged("CurrentStatus")
            End Set
        End Property
        
        Public Property Length() As String
            Get
                Return Me.lengthField
            End Get
            Set
                Me.lengthField = value
                Me.RaisePropertyChanged("Length")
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
        
        Public Property StartDate() As [Date]
            Get
                Return Me.startDateField
            End Get
            Set
                Me.startDateField = value
                Me.RaisePropertyChanged("StartDate")
            End Set
        End Property
        
        Public Property DateReported() As [Date]
            Get
                Return Me.dateReportedField
            End Get
            Set
                Me.dateReportedField = value
                Me.RaisePropertyChanged("DateReported")
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer matches element names to property names exactly, including case and
        ''' spelling, so renaming this property would stop the value from being read from the
        ''' service's XML.
        ''' </summary>
        Public Property PubicSaftyId() As String
            Get
                Return Me.pubicSaftyIdField
            End Get
            Set
                Me.pubicSaftyIdField = value
                ' This literal must stay equal to the property name, spelling included, or
                ' listeners keyed on PubicSaftyId will miss the change.
                Me.RaisePropertyChanged("PubicSaftyId")
            End Set
        End Property
        
        Public Property InmateId() As String
            Get
                Return Me.inmateIdField
            End Get
            Set
                Me.inmateIdField = value
                Me.RaisePropertyChanged("InmateId")
            End Set
        End Property
        
        Public Property ParoleInAbsentiaId() As String
            Get
                Return Me.paroleInAbsentiaIdField
            End Get
            Set
                Me.paroleInAbsentiaIdField = value
                Me.RaisePropertyChanged("ParoleInAbsentiaId")
            End Set
        End Property
        
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property
        
        Public Property Race() As String
            Get
                Return Me.raceField
            End Get
            Set
                Me.raceField = value
                Me.RaisePropertyChanged("Race")
            End Set
        End Property
        
        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property
        
        ''' <summary>
        ''' Compare DOB against Date.MinValue to detect a birth date the response left out, since
        ''' there is no Specified flag to check.
        ''' </summary>
        Public Property DOB() As [Date]
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property
        
        Public Property CountyOfBirth() As String
            Get
                Return Me.countyOfBirthField
            End Get
            Set
                Me.countyOfBirthField = value
                Me.RaisePropertyChanged("CountyOfBirth")
            End Set
        End Property
        
        Public Property StateOfBirth() As String
            Get
                Return Me.stateOfBirthField
            End Get
            Set
                Me.stateOfBirthField = value
                Me.RaisePropertyChanged("StateOfBirth")
            End Set
        End Property
        
        ''' <summary>
        ''' An Integer defaults to 0 and is written only when HeightFeetSpecified is True. For
        ''' example, setting HeightFeet = 6 alone leaves the element out of the output.
        ''' </summary>
        Public Property HeightFeet() As Integer
            Get
                Return Me.heightFeetField
            End Get
            Set
                Me.heightFeetField = value
                Me.RaisePropertyChanged("HeightFeet")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore stops the flag from becoming its own element. The serializer still uses it by
        ''' naming convention: the member name plus "Specified" pairs it with HeightFeet.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property HeightFeetSpecified() As Boolean
            Get
                Return Me.heightFeetFieldSpecified
            End Get
            Set
                Me.heightFeetFieldSpecified = value
                ' Setting the flag raises its own event, so assigning both a value and its flag
                ' fires two PropertyChanged notifications, one per name.
                Me.RaisePropertyChanged("HeightFeetSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' HeightInches follows the same pair rule: HeightInchesSpecified False together with
        ''' HeightInches 0 means no inches value was sent.
        ''' </summary>
        Public Property HeightInches() As Integer
            Get
                Return Me.heightInchesField
            End Get
            Set
                Me.heightInchesField = value
                Me.RaisePropertyChanged("HeightInches")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property HeightInchesSpecified() As Boolean
            Get
                Return Me.heightInchesFieldSpecified
            End Get
            Set
                Me.heightInchesFieldSpecified = value
                Me.RaisePropertyChanged("HeightInchesSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' WeightInPounds stays 0 when its element is absent, so check WeightInPoundsSpecified
        ''' before treating 0 as a real weight.
        ''' </summary>
        Public Property WeightInPounds() As Integer
            Get
                Return Me.weightInPoundsField
            End Get
            Set
                Me.weightInPoundsField = value
                Me.RaisePropertyChanged("WeightInPounds")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WeightInPoundsSpecified() As Boolean
            Get
                Return Me.weightInPoundsFieldSpecified
            End Get
            Set
                Me.weightInPoundsFieldSpecified = value
                Me.RaisePropertyChanged("WeightInPoundsSpecified")
            End Set
        End Property
        
        Public Property HairColor() As String
            Get
                Return Me.hairColorField
            End Get
            Set
                Me.hairColorField = value
                Me.RaisePropertyChanged("HairColor")
            End Set
        End Property
        
        Public Property SkinColor() As String
            Get
                Return Me.skinColorField
            End Get
            Set
                Me.skinColorField = value
                Me.RaisePropertyChanged("SkinColor")
            End Set
        End Property
        
        Public Property EyeColor() As String
            Get
                Return Me.eyeColorField
            End Get
            Set
                Me.eyeColorField = value
                Me.RaisePropertyChanged("EyeColor")
            End Set
        End Property
        
        ''' <summary>
        ''' Entries are written as SMT elements under a ScarsMarksTattoos wrapper; because
        ''' IsNullable is False, a Nothing entry is skipped rather than written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("SMT", IsNullable:=false)>  _
        Public Property ScarsMarksTattoos() As String()
            Get
                Return Me.scarsMarksTattoosField
            End Get
            Set
                Me.scarsMarksTattoosField = value
                Me.RaisePropertyChanged("ScarsMarksTattoos")
            End Set
        End Property
        
        Public Property PrisonFacilityType() As String
            Get
                Return Me.prisonFacilityTypeField
            End Get
            Set
                Me.prisonFacilityTypeField = value
                Me.RaisePropertyChanged("PrisonFacilityType")
            End Set
        End Property
        
        Public Property PrisonFacilityName() As String
            Get
                Return Me.prisonFacilityNameField
            End Get
            Set
                Me.prisonFacilityNameField = value
                Me.RaisePropertyChanged("PrisonFacilityName")
            End Set
        End Property
        
        Public Property AdmittedDate() As [Date]
            Get
                Return Me.admittedDateField
            End Get
            Set
                Me.admittedDateField = value
                Me.RaisePropertyChanged("AdmittedDate")
            End Set
        End Property
        
        Public Property PrisonStatus() As String
            Get
                Return Me.prisonStatusField
            End Get
            Set
                Me.prisonStatusField = value
                Me.RaisePropertyChanged("PrisonStatus")
            End Set
        End Property
        
        Public Property LastReceiveOrDepartCode() As String
            Get
                Return Me.lastReceiveOrDepartCodeField
            End Get
            Set
                Me.lastReceiveOrDepartCodeField = value
                Me.RaisePropertyChanged("LastReceiveOrDepartCode")
            End Set
        End Property
        
        Public Property LastReceiveOrDepartCDate() As [Date]
            Get
                Return Me.lastReceiveOrDepartCDateField
            End Get
            Set
                Me.lastReceiveOrDepartCDateField = value
                Me.RaisePropertyChanged("LastReceiveOrDepartCDate")
            End Set
        End Property
        
        ''' <summary>
        ''' RecordCreatedTimeStamp uses the TimeStamp type rather than Date, so its XML shape comes
        ''' from that type's own serializer attributes.
        ''' </summary>
        Public Property RecordCreatedTimeStamp() As TimeStamp
            Get
                Return Me.recordCreatedTimeStampField
            End Get
            Set
                Me.recordCreatedTimeStampField = value
                Me.RaisePropertyChanged("RecordCreatedTimeStamp")
            End Set
        End Property
        
        Public Property CurrentStatusFlag() As String
            Get
                Return Me.currentStatusFlagField
            End Get
            Set
                Me.currentStatusFlagField = value
                Me.RaisePropertyChanged("CurrentStatusFlag")
            End Set
        End Property
        
        Public Property CurrentStatusEffectiveDate() As [Date]
            Get
                Return Me.currentStatusEffectiveDateField
            End Get
            Set
                Me.currentStatusEffectiveDateField = value
                Me.RaisePropertyChanged("CurrentStatusEffectiveDate")
            End Set
        End Property
        
        Public Property ParoleRegion() As String
            Get
                Return Me.paroleRegionField
            End Get
            Set
                Me.paroleRegionField = value
                Me.RaisePropertyChanged("ParoleRegion")
            End Set
        End Property
        
        Public Property SupervisingOffice() As String
            Get
                Return Me.supervisingOfficeField
            End Get
            Set
                Me.supervisingOfficeField = value
                Me.RaisePropertyChanged("SupervisingOffice")
            End Set
        End Property
        
        Public Property SupervisingOfficerName() As String
            Get
                Return Me.supervisingOfficerNameField
            End Get
            Set
                Me.supervisingOfficerNameField = value
                Me.RaisePropertyChanged("SupervisingOfficerName")
            End Set
        End Property
        
        Public Property SupervisingOfficerPhone() As String
            Get
                Return Me.supervisingOfficerPhoneField
            End Get
            Set
                Me.supervisingOfficerPhoneField = value
                Me.RaisePropertyChanged("SupervisingOfficerPhone")
            End Set
        End Property
        
        Public Property LastKnownResidence() As AddressGeoType
            Get
                Return Me.lastKnownResidenceField
            End Get
            Set
                Me.lastKnownResidenceField = value
                Me.RaisePropertyChanged("LastKnownResidence")
            End Set
        End Property
        
        Public Property ReleaseArrivalDate() As [Date]
            Get
                Return Me.releaseArrivalDateField
            End Get
            Set
                Me.releaseArrivalDateField = value
                Me.RaisePropertyChanged("ReleaseArrivalDate")
            End Set
        End Property
        
        Public Property ReleaseType() As String
            Get
                Return Me.releaseTypeField
            End Get
            Set
                Me.releaseTypeField = value
                Me.RaisePropertyChanged("ReleaseType")
            End Set
        End Property
        
        Public Property ReleaseCounty() As String
            Get
                Return Me.releaseCountyField
            End Get
            Set
                Me.releaseCountyField = value
                Me.RaisePropertyChanged("ReleaseCounty")
            End Set
        End Property
        
        Public Property LegalResidenceCounty() As String
            Get
                Return Me.legalResidenceCountyField
            End Get
            Set
                Me.legalResidenceCountyField = value
                Me.RaisePropertyChanged("LegalResidenceCounty")
            End Set
        End Property
        
        Public Property LastParoleReviewDate() As [Date]
            Get
                Return Me.lastParoleReviewDateField
            End Get
            Set
                Me.lastParoleReviewDateField = value
                Me.RaisePropertyChanged("LastParoleReviewDate")
            End Set
        End Property
        
        ''' <summary>
        ''' OffenseCount 0 with OffenseCountSpecified False means no count was sent; with the flag
        ''' True, it means the service reported zero offenses.
        ''' </summary>
        Public Property OffenseCount() As Integer
            Get
                Return Me.offenseCountField
            End Get
            Set
                Me.offenseCountField = value
                Me.RaisePropertyChanged("OffenseCount")
            End Set
        End Property
        
        ''' <summary>
        ''' During deserialization, the serializer sets this flag to True when it finds an
        ''' OffenseCount element, so the flag can be read as "count was present".
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OffenseCountSpecified() As Boolean
            Get
                Return Me.offenseCountFieldSpecified
            End Get
            Set
                Me.offenseCountFieldSpecified = value
                Me.RaisePropertyChanged("OffenseCountSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Is3GOffender False is ambiguous until Is3GOffenderSpecified has been checked.
        ''' </summary>
        Public Property Is3GOffender() As Boolean
            Get
                Return Me.is3GOffenderField
            End Get
            Set
                Me.is3GOffenderField = value
                Me.RaisePropertyChanged("Is3GOffender")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property Is3GOffenderSpecified() As Boolean
            Get
                Return Me.is3GOffenderFieldSpecified
            End Get
            Set
                Me.is3GOffenderFieldSpecified = value
                Me.RaisePropertyChanged("Is3GOffenderSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' IsViolentOffender and IsOnViolentOffenderProgram are separate elements with separate
        ''' flags, so one being set says nothing about the other.
        ''' </summary>
        Public Property IsViolentOffender() As Boolean
            Get
                Return Me.isViolentOffenderField
            End Get
            Set
                Me.isViolentOffenderField = value
                Me.RaisePropertyChanged("IsViolentOffender")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IsViolentOffenderSpecified() As Boolean
            Get
                Return Me.isViolentOffenderFieldSpecified
            End Get
            Set
                Me.isViolentOffenderFieldSpecified = value
                Me.RaisePropertyChanged("IsViolentOffenderSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' As with the other flags, assigning IsSexOffender = True is not enough to emit it;
        ''' IsSexOffenderSpecified must also be True before serializing.
        ''' </summary>
        Public Property IsSexOffender() As Boolean
            Get
                Return Me.isSexOffenderField
            End Get
            Set
                Me.isSexOffenderField = value
                Me.RaisePropertyChanged("IsSexOffender")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IsSexOffenderSpecified() As Boolean
            Get
                Return Me.isSexOffenderFieldSpecified
            End Get
            Set
                Me.isSexOffenderFieldSpecified = value
                Me.RaisePropertyChanged("IsSexOffenderSpecified")
            End Set
        End Property
        
        Public Property IsOnViolentOffenderProgram() As Boolean
            Get
                Return Me.isOnViolentOffenderProgramField
            End Get
            Set
                Me.isOnViolentOffenderProgramField = value
                Me.RaisePropertyChanged("IsOnViolentOffenderProgram")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IsOnViolentOffenderProgramSpecified() As Boolean
            Get
                Return Me.isOnViolentOffenderProgramFieldSpecified
            End Get
            Set
                Me.isOnViolentOffenderProgramFieldSpecified = value
                Me.RaisePropertyChanged("IsOnViolentOffenderProgramSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' No code here derives LongestTimeToServeDescription from LongestTimeToServe; each is
        ''' filled from its own element.
        ''' </summary>
        Public Property LongestTimeToServe() As Duration
            Get
                Return Me.longestTimeToServeField
            End Get
            Set
                Me.longestTimeToServeField = value
                Me.RaisePropertyChanged("LongestTimeToServe")
            End Set
        End Property
        
        Public Property LongestTimeToServeDescription() As String
            Get
                Return Me.longestTimeToServeDescriptionField
            End Get
            Set
                Me.longestTimeToServeDescriptionField = value
                Me.RaisePropertyChanged("LongestTimeToServeDescription")
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer writes elements in declaration order, so any new member must be placed to
        ''' match the sequence the service's schema expects.
        ''' </summary>
        Public Property DischargeDate() As [Date]
            Get
                Return Me.dischargeDateField
            End Get
            Set
                Me.dischargeDateField = value
                Me.RaisePropertyChanged("DischargeDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Each offense becomes an Offense element inside an Offenses wrapper. An empty array
        ''' writes an empty wrapper, while Nothing writes no wrapper at all.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Offense", IsNullable:=false)>  _
        Public Property Offenses() As CrimReportParoleOffense()
            Get
                Return Me.offensesField
            End Get
            Set
                Me.offensesField = value
                Me.RaisePropertyChanged("Offenses")
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores the caller's array reference as given, so later edits to that array's
        ''' items show up here without raising PropertyChanged.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerStatement", IsNullable:=false)>  _
        Public Property ConsumerStatements() As InsConsumerStatement()
            Get
                Return Me.consumerStatementsField
            End Get
            Set
                Me.consumerStatementsField = value
                Me.RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run on the thread that calls the setter, including the thread running the
        ''' serializer while it reads a response.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built on each call, so each notification carries
            ' only the one name passed in.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
