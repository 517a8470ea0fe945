' Maps a result document onto objects that XmlSerializer can read and write.
' InsLeadOptimizerResult is the root. It holds a reply for the lead source
' (ResponseToLeadSourceStruct wrapping LeadDataStruct) and a reply for the carrier
' (ResponseToCarrierStruct, which nests TargetSubjectStruct). LeadAccountStruct and LeadInfoStruct
' appear under both replies, so a document containing both yields separate instances of each.
' Every class is a plain property bag: each setter stores the value, then calls that class's own
' RaisePropertyChanged to fire INotifyPropertyChanged. All types share one XML namespace, and
' element names come from property names, so renaming a property changes which XML it binds to.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' The XmlType namespace must match the namespace of the incoming elements, or XmlSerializer
    ''' will not bind them to this class and the properties stay Nothing. The same namespace is
    ''' repeated on every class here, so changing it on one class alone would split the document.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class TargetSubjectStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The backing fields are reached only through the properties, so code that assigns a field
        ''' directly inside the class stores the value without raising PropertyChanged.
        ''' </summary>
        Private nameField As Name
        
        Private addressField As AddressType
        
        ''' <summary>
        ''' The brackets make Date an ordinary identifier rather than the Visual Basic Date keyword,
        ''' so this field uses the type that the name resolves to in scope.
        ''' </summary>
        Private dOBField As [Date]
        
        Private driverLicenseField As DriverLicenseStruct
        
        Private sSNField As String
        
        ''' <summary>
        ''' An absent Phones element leaves this Nothing, while an empty Phones element gives a
        ''' zero-length array, so callers must handle both before reading Length.
        ''' </summary>
        Private phonesField() As PhoneStruct
        
        Private emailField As String
        
        ''' <summary>
        ''' Age and the other values below are kept as text, so no parsing happens during
        ''' deserialization: an element reading "abc" loads without error, an empty element gives an
        ''' empty string, and a missing element gives Nothing.
        ''' </summary>
        Private ageField As String
        
        Private genderField As String
        
        ''' <summary>
        ''' The element name comes from the property name MartialStatus as spelled, so incoming XML
        ''' must use that exact spelling to fill this field.
        ''' </summary>
        Private martialStatusField As String
        
        Private currentlyInsuredField As String
        
        Private yearsContinuousCoverageField As String
        
        Private yearsLicensedField As String
        
        Private occupationField As String
        
        Private educationField As String
        
        Private incidentInformationField As String
        
        Private additionalField1Field As String
        
        Private additionalField2Field As String
        
        ''' <summary>
        ''' XML names are case-sensitive, so only an element spelled AdditionalFIeld3, with its
        ''' capital I, fills this field. An element named AdditionalField3 would be ignored.
        ''' </summary>
        Private additionalFIeld3Field As String
        
        '''<remarks/>
        Public Property Name() As Name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                ' No equality check comes first, so assigning the same value twice raises
                ' PropertyChanged twice. The name string must match the property name exactly for
                ' bound listeners to react.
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
        Public Property DOB() As [Date]
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
                ' Setters run during deserialization too, but the serializer creates the instance
                ' itself, so nothing is subscribed yet and those calls raise nothing.
                Me.RaisePropertyChanged("DOB")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DriverLicense() As DriverLicenseStruct
            Get
                Return Me.driverLicenseField
            End Get
            Set
                Me.driverLicenseField = value
                Me.RaisePropertyChanged("DriverLicense")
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
        <System.Xml.Serialization.XmlArrayItemAttribute("Phone", IsNullable:=false)>  _
        Public Property Phones() As PhoneStruct()
            Get
                ' With XmlArrayItem("Phone"), the list is written as a Phones wrapper holding one
                ' Phone element per item, and IsNullable:=false means no item is written as an
                ' xsi:nil element.
                Return Me.phonesField
            End Get
            Set
                ' The array reference is stored as given, not copied, so later changes to its
                ' elements raise no event here. Only assigning a new array notifies.
                Me.phonesField = value
                Me.RaisePropertyChanged("Phones")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("Email")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Age() As String
            Get
                Return Me.ageField
            End Get
            Set
                Me.ageField = value
                ' Any text is accepted unchecked, for example "-4" or "", because validation is
                ' left to whoever reads the value.
                Me.RaisePropertyChanged("Age")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
                Me.RaisePropertyChanged("Gender")
            End Set
        End Property
        
        '''<remarks/>
        Public Property MartialStatus() As String
            Get
                Return Me.martialStatusField
            End Get
            Set
                Me.martialStatusField = value
                Me.RaisePropertyChanged("MartialStatus")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CurrentlyInsured() As String
            Get
                Return Me.currentlyInsuredField
            End Get
            Set
                Me.currentlyInsuredField = value
                Me.RaisePropertyChanged("CurrentlyInsured")
            End Set
        End Property
        
        '''<remarks/>
        Public Property YearsContinuousCoverage() As String
            Get
                Return Me.yearsContinuousCoverageField
            End Get
            Set
                Me.yearsContinuousCoverageField = value
                Me.RaisePropertyChanged("YearsContinuousCoverage")
            End Set
        End Property
        
        '''<remarks/>
        Public Property YearsLicensed() As String
            Get
                Return Me.yearsLicensedField
            End Get
            Set
                Me.yearsLicensedField = value
                Me.RaisePropertyChanged("YearsLicensed")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Occupation() As String
            Get
                Return Me.occupationField
            End Get
            Set
                Me.occupationField = value
                Me.RaisePropertyChanged("Occupation")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Education() As String
            Get
                Return Me.educationField
            End Get
            Set
                Me.educationField = value
                Me.RaisePropertyChanged("Education")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncidentInformation() As String
            Get
                Return Me.incidentInformationField
            End Get
            Set
                Me.incidentInformationField = value
                Me.RaisePropertyChanged("IncidentInformation")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdditionalField1() As String
            Get
                Return Me.additionalField1Field
            End Get
            Set
                Me.additionalField1Field = value
                Me.RaisePropertyChanged("AdditionalField1")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdditionalField2() As String
            Get
                Return Me.additionalField2Field
            End Get
            Set
                Me.additionalField2Field = value
                Me.RaisePropertyChanged("AdditionalField2")
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdditionalFIeld3() As String
            Get
                Return Me.additionalFIeld3Field
            End Get
            Set
                Me.additionalFIeld3Field = value
                ' The notification name keeps the property's exact spelling, AdditionalFIeld3. A
                ' listener filtering on "AdditionalField3" would never match.
                Me.RaisePropertyChanged("AdditionalFIeld3")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first so that a handler removed on another thread
            ' between the check and the call cannot leave a Nothing delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' The delegate is Nothing whenever no handler is attached, which is the normal state
            ' right after deserialization.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread. The field is already assigned
                ' by then, so an exception from a handler escapes the setter but leaves the new
                ' value in place.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class ResponseToCarrierStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private lexisNexisLeadIDField As String
        
        ''' <summary>
        ''' Uses the same LeadAccountStruct type as LeadDataStruct.Account. Each reply in a parsed
        ''' document gets its own instance, so editing one does not change the other.
        ''' </summary>
        Private accountField As LeadAccountStruct
        
        Private timeStampField As PrecisionDateTime
        
        Private leadInfoField As LeadInfoStruct
        
        ''' <summary>
        ''' A property change inside the nested TargetSubjectStruct is raised only on that object.
        ''' This class raises TargetSubject only when the whole reference is replaced.
        ''' </summary>
        Private targetSubjectField As TargetSubjectStruct
        
        ''' <summary>
        ''' The arrays below follow the same rule as Phones: a missing wrapper element gives
        ''' Nothing, and an empty wrapper gives a zero-length array.
        ''' </summary>
        Private additionalSubjectsField() As AdditionalSubjectStruct
        
        Private vehiclesField() As VehicleStruct
        
        Private policiesField() As PolicyStruct
        
        Private existingPoliciesField() As ExistingPolicyStruct
        
        Private marketViewScoresField As MarketViewScoreStruct
        
        Private carrierRoutingInfoField As String
        
        Private marketViewFieldsField() As MarketViewFieldStruct
        
        ''' <summary>
        ''' The counts are strings exactly as received, for example "2". They are not derived from
        ''' the Vehicles array or any other member.
        ''' </summary>
        Private driverCountField As String
        
        Private vehicleCountField As String
        
        Private watercraftPresenceField As String
        
        Private housingStatusIndicatorField As String
        
        Private housingStatusDescriptionField As String
        
        Private emailVerifiedField As String
        
        ''' <summary>
        ''' EmailVerified is a string and EmailDeliveryVerified is a separate nested object. They
        ''' are filled independently from their own elements, and no code here keeps them
        ''' consistent.
        ''' </summary>
        Private emailDeliveryVerifiedField As EmailDeliveryVerifyStruct
        
        Private warningMessagesField() As WarningMessageStruct
        
        '''<remarks/>
        Public Property LexisNexisLeadID() As String
            Get
                Return Me.lexisNexisLeadIDField
            End Get
            Set
                Me.lexisNexisLeadIDField = value
                Me.RaisePropertyChanged("LexisNexisLeadID")
            End Set
        End Property
        
        '''<remarks/>
        Public Property Account() As LeadAccountStruct
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
                Me.RaisePropertyChanged("Account")
            End Set
        End Property
        
        '''<remarks/>
        Public Property TimeStamp() As PrecisionDateTime
            Get
                Return Me.timeStampField
            End Get
            Set
                Me.timeStampField = value
                Me.RaisePropertyChanged("TimeStamp")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LeadInfo() As LeadInfoStruct
            Get
                Return Me.leadInfoField
            End Get
            Set
                Me.leadInfoField = value
                Me.RaisePropertyChanged("LeadInfo")
            End Set
        End Property
        
        '''<remarks/>
        Public Property TargetSubject() As TargetSubjectStruct
            Get
                Return Me.targetSubjectField
            End Get
            Set
                Me.targetSubjectField = value
                ' Replacing the subject swaps the whole reference. Any handlers that callers
                ' attached to the old TargetSubjectStruct stay on that old object.
                Me.RaisePropertyChanged("TargetSubject")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("AdditionalSubject", IsNullable:=false)>  _
        Public Property AdditionalSubjects() As AdditionalSubjectStruct()
            Get
                Return Me.additionalSubjectsField
            End Get
            Set
                ' Stored by reference like every array setter here. Adding to or editing the
                ' array's elements raises nothing.
                Me.additionalSubjectsField = value
                Me.RaisePropertyChanged("AdditionalSubjects")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=false)>  _
        Public Property Vehicles() As VehicleStruct()
            Get
                Return Me.vehiclesField
            End Get
            Set
                Me.vehiclesField = value
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Policy", IsNullable:=false)>  _
        Public Property Policies() As PolicyStruct()
            Get
                Return Me.policiesField
            End Get
            Set
                Me.policiesField = value
                Me.RaisePropertyChanged("Policies")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("ExistingPolicy", IsNullable:=false)>  _
        Public Property ExistingPolicies() As ExistingPolicyStruct()
            Get
                Return Me.existingPoliciesField
            End Get
            Set
                Me.existingPoliciesField = value
                Me.RaisePropertyChanged("ExistingPolicies")
            End Set
        End Property
        
        '''<remarks/>
        Public Property MarketViewScores() As MarketViewScoreStruct
            Get
                Return Me.marketViewScoresField
            End Get
            Set
                Me.marketViewScoresField = value
                Me.RaisePropertyChanged("MarketViewScores")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CarrierRoutingInfo() As String
            Get
                Return Me.carrierRoutingInfoField
            End Get
            Set
                Me.carrierRoutingInfoField = value
                Me.RaisePropertyChanged("CarrierRoutingInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("MarketViewField", IsNullable:=false)>  _
        Public Property MarketViewFields() As MarketViewFieldStruct()
            Get
                Return Me.marketViewFieldsField
            End Get
            Set
                Me.marketViewFieldsField = value
                Me.RaisePropertyChanged("MarketViewFields")
            End Set
        End Property
        
        '''<remarks/>
        Public Property DriverCount() As String
            Get
                Return Me.driverCountField
            End Get
            Set
                ' No check ties DriverCount to any list. A response can carry "3" while every
                ' array is Nothing, and both load unchanged.
                Me.driverCountField = value
                Me.RaisePropertyChanged("DriverCount")
            End Set
        End Property
        
        '''<remarks/>
        Public Property VehicleCount() As String
            Get
                Return Me.vehicleCountField
            End Get
            Set
                ' Same as DriverCount: the text is not compared with the length of the Vehicles
                ' array.
                Me.vehicleCountField = value
                Me.RaisePropertyChanged("VehicleCount")
            End Set
        End Property
        
        '''<remarks/>
        Public Property WatercraftPresence() As String
            Get
                Return Me.watercraftPresenceField
            End Get
            Set
                Me.watercraftPresenceField = value
                Me.RaisePropertyChanged("WatercraftPresence")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HousingStatusIndicator() As String
            Get
                Return Me.housingStatusIndicatorField
            End Get
            Set
                Me.housingStatusIndicatorField = value
                Me.RaisePropertyChanged("HousingStatusIndicator")
            End Set
        End Property
        
        '''<remarks/>
        Public Property HousingStatusDescription() As String
            Get
                Return Me.housingStatusDescriptionField
            End Get
            Set
                Me.housingStatusDescriptionField = value
                Me.RaisePropertyChanged("HousingStatusDescription")
            End Set
        End Property
        
        '''<remarks/>
        Public Property EmailVerified() As String
            Get
                Return Me.emailVerifiedField
            End Get
            Set
                Me.emailVerifiedField = value
                Me.RaisePropertyChanged("EmailVerified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property EmailDeliveryVerified() As EmailDeliveryVerifyStruct
            Get
                Return Me.emailDeliveryVerifiedField
            End Get
            Set
                Me.emailDeliveryVerifiedField = value
                Me.RaisePropertyChanged("EmailDeliveryVerified")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("WarningMessage", IsNullable:=false)>  _
        Public Property WarningMessages() As WarningMessageStruct()
            Get
                ' The list is written as a WarningMessages wrapper with one WarningMessage element
                ' per item. It stays Nothing when the response has no wrapper element.
                Return Me.warningMessagesField
            End Get
            Set
                Me.warningMessagesField = value
                Me.RaisePropertyChanged("WarningMessages")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser rather than sharing a base class, so a
        ''' change to notification behavior has to be repeated in every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Without subscribers, no event-argument object is allocated.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class LeadAccountStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The four account values are independent strings. Numbers and suffixes are separate
        ''' elements, and nothing here joins or validates them.
        ''' </summary>
        Private sourceAccountNumberField As String
        
        Private sourceAccountSuffixField As String
        
        Private carrierAccountNumberField As String
        
        Private carrierAccountSuffixField As String
        
        '''<remarks/>
        Public Property SourceAccountNumber() As String
            Get
                Return Me.sourceAccountNumberField
            End Get
            Set
                Me.sourceAccountNumberField = value
                ' Raised on this account object only. The owning LeadDataStruct or
                ' ResponseToCarrierStruct is not notified when a member of its account changes.
                Me.RaisePropertyChanged("SourceAccountNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property SourceAccountSuffix() As String
            Get
                Return Me.sourceAccountSuffixField
            End Get
            Set
                Me.sourceAccountSuffixField = value
                Me.RaisePropertyChanged("SourceAccountSuffix")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CarrierAccountNumber() As String
            Get
                Return Me.carrierAccountNumberField
            End Get
            Set
                Me.carrierAccountNumberField = value
                Me.RaisePropertyChanged("CarrierAccountNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property CarrierAccountSuffix() As String
            Get
                Return Me.carrierAccountSuffixField
            End Get
            Set
                Me.carrierAccountSuffixField = value
                Me.RaisePropertyChanged("CarrierAccountSuffix")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same pattern as the other classes: the event delegate is copied to a local before
            ' the Nothing check.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class LeadInfoStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private sourceLeadIDField As String
        
        Private targetLineOfBusinessField As String
        
        ''' <summary>
        ''' The price stays text, for example "12.50", so no culture-dependent parsing happens
        ''' during deserialization. Converting it to a number is left to callers.
        ''' </summary>
        Private leadPriceField As String
        
        '''<remarks/>
        Public Property SourceLeadID() As String
            Get
                Return Me.sourceLeadIDField
            End Get
            Set
                Me.sourceLeadIDField = value
                Me.RaisePropertyChanged("SourceLeadID")
            End Set
        End Property
        
        '''<remarks/>
        Public Property TargetLineOfBusiness() As String
            Get
                Return Me.targetLineOfBusinessField
            End Get
            Set
                Me.targetLineOfBusinessField = value
                Me.RaisePropertyChanged("TargetLineOfBusiness")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LeadPrice() As String
            Get
                Return Me.leadPriceField
            End Get
            Set
                ' Any text is stored unchecked, including an empty string.
                Me.leadPriceField = value
                Me.RaisePropertyChanged("LeadPrice")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class LeadDataStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Account, TimeStamp and LeadInfo reuse the types that ResponseToCarrierStruct uses for
        ''' its members of the same name.
        ''' </summary>
        Private accountField As LeadAccountStruct
        
        Private timeStampField As PrecisionDateTime
        
        Private leadInfoField As LeadInfoStruct
        
        ''' <summary>
        ''' A Boolean defaults to False, so on its own this field cannot tell an explicit false
        ''' apart from a missing element; isAcceptedFieldSpecified records that difference.
        ''' </summary>
        Private isAcceptedField As Boolean
        
        ''' <summary>
        ''' XmlSerializer treats a Boolean member named IsAcceptedSpecified as the presence flag for
        ''' IsAccepted. It sets the flag to True when the element is read, and it writes IsAccepted
        ''' only while the flag is True.
        ''' </summary>
        Private isAcceptedFieldSpecified As Boolean
        
        Private rejectCodeField As String
        
        '''<remarks/>
        Public Property Account() As LeadAccountStruct
            Get
                Return Me.accountField
            End Get
            Set
                Me.accountField = value
                Me.RaisePropertyChanged("Account")
            End Set
        End Property
        
        '''<remarks/>
        Public Property TimeStamp() As PrecisionDateTime
            Get
                Return Me.timeStampField
            End Get
            Set
                Me.timeStampField = value
                Me.RaisePropertyChanged("TimeStamp")
            End Set
        End Property
        
        '''<remarks/>
        Public Property LeadInfo() As LeadInfoStruct
            Get
                Return Me.leadInfoField
            End Get
            Set
                Me.leadInfoField = value
                Me.RaisePropertyChanged("LeadInfo")
            End Set
        End Property
        
        '''<remarks/>
        Public Property IsAccepted() As Boolean
            Get
                ' Example: a document with no IsAccepted element returns False here with
                ' IsAcceptedSpecified False, while <IsAccepted>false</IsAccepted> returns False
                ' with the flag True.
                Return Me.isAcceptedField
            End Get
            Set
                ' Setting IsAccepted does not set IsAcceptedSpecified. Assigning True without also
                ' setting the flag to True means the IsAccepted element is left out on
                ' serialization.
                Me.isAcceptedField = value
                Me.RaisePropertyChanged("IsAccepted")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IsAcceptedSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML; it only controls whether
                ' IsAccepted is written.
                Return Me.isAcceptedFieldSpecified
            End Get
            Set
                ' Changing the flag raises its own notification, separate from IsAccepted, so
                ' listeners that care about presence must watch both names.
                Me.isAcceptedFieldSpecified = value
                Me.RaisePropertyChanged("IsAcceptedSpecified")
            End Set
        End Property
        
        '''<remarks/>
        Public Property RejectCode() As String
            Get
                Return Me.rejectCodeField
            End Get
            Set
                ' Stored as received. No code here links a reject code to IsAccepted being False.
                Me.rejectCodeField = value
                Me.RaisePropertyChanged("RejectCode")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class ResponseToLeadSourceStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The LeadData property carries Order:=0. XmlSerializer requires that, once any member of
        ''' a class sets Order, all of that class's serialized members set it, so a member added
        ''' here also needs an Order value.
        ''' </summary>
        Private leadDataField As LeadDataStruct
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property LeadData() As LeadDataStruct
            Get
                Return Me.leadDataField
            End Get
            Set
                Me.leadDataField = value
                ' Only replacing the whole LeadDataStruct raises this event. Edits inside it, such
                ' as IsAccepted, raise on the LeadDataStruct instead.
                Me.RaisePropertyChanged("LeadData")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsLeadOptimizerResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The two replies are independent subtrees. Either one is Nothing when its element is
        ''' missing from the document, so callers must check each before going further down.
        ''' </summary>
        Private responseToLeadSourceField As ResponseToLeadSourceStruct
        
        Private responseToCarrierField As ResponseToCarrierStruct
        
        ''' <summary>
        ''' The type name and the property name are the same. The property is declared with an
        ''' explicit As clause so the type is used there.
        ''' </summary>
        Private transactionDetailsExField As TransactionDetailsEx
        
        '''<remarks/>
        Public Property ResponseToLeadSource() As ResponseToLeadSourceStruct
            Get
                Return Me.responseToLeadSourceField
            End Get
            Set
                Me.responseToLeadSourceField = value
                ' The root raises only when one of its three subtrees is replaced. A listener
                ' needing deeper changes must subscribe to each nested object separately.
                Me.RaisePropertyChanged("ResponseToLeadSource")
            End Set
        End Property
        
        '''<remarks/>
        Public Property ResponseToCarrier() As ResponseToCarrierStruct
            Get
                Return Me.responseToCarrierField
            End Get
            Set
                Me.responseToCarrierField = value
                ' Assigning a new ResponseToCarrierStruct drops the link to the previous one.
                ' Handlers attached to the old object stay there and no longer reflect what the
                ' root holds.
                Me.RaisePropertyChanged("ResponseToCarrier")
            End Set
        End Property
        
        '''<remarks/>
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                ' Notified like the other members, with the property's own name as the event
                ' argument.
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first prevents a race with handler removal between
            ' the check and the call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously before the setter returns, so slow handlers delay
                ' every assignment on the root object.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
