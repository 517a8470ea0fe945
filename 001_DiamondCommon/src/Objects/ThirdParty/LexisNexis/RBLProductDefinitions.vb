' Defines the XmlSerializer data classes for a commercial data prefill and claims discovery
' response. All of them share one XML type namespace, so response elements map onto these classes
' only when that namespace matches. CommercialDataPrefillResult wraps an
' InsCommercialDataPrefillResult, which holds the admin, accounting, sources and other sections.
' ClaimsDiscoveryHistory holds an array of ClaimsDiscoveryPropertyClaim entries. Every setter
' stores its value and then raises PropertyChanged with the property's name, so listeners also see
' the assignments the serializer makes while reading. Boolean and enum members that may be absent
' from the XML are paired with an XmlIgnore'd ...Specified flag, which controls whether the
' element is written and records whether it was read.
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis
	Namespace RiskXmlServiceObjects

        '=====================================================================================================================
        ' InsCDPDeliverySystem 
        '=====================================================================================================================
        <Serializable(), _
        System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
        DesignerCategoryAttribute("code"), _
        DebuggerStepThrough()> _
        Public Class InsCDPDeliverySystem
            Implements INotifyPropertyChanged

            ''' <summary>
            ''' Holds the two user identifiers used as the DeliverySystem member of
            ''' InsCDPAccountingResult. A string left as Nothing is omitted from serialized XML,
            ''' while an empty string is written as an empty element.
            ''' </summary>
            Private systemUserIdField As String
            Public Property SystemUserId() As String
                Get
                    Return Me.systemUserIdField
                End Get
                Set(value As String)
                    Me.systemUserIdField = value
                    ' The literal must match the property name exactly; renaming the property
                    ' without updating this string makes listeners receive a name that no longer
                    ' exists on the class.
                    Me.RaisePropertyChanged("SystemUserId")
                End Set
            End Property

            Private uiUserIdField As String
            Public Property UiUserId() As String
                Get
                    Return Me.uiUserIdField
                End Get
                Set(value As String)
                    Me.uiUserIdField = value
                    Me.RaisePropertyChanged("UiUserId")
                End Set
            End Property

            ''' <summary>
            ''' Each class in this namespace declares its own event and raiser, except
            ''' ClaimsDiscoveryPropertyClaim, which uses what it inherits from ClaimsDiscovery.
            ''' </summary>
            Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

            ''' <summary>
            ''' Raises the event without comparing the old and new values, so assigning the same
            ''' value twice notifies twice; when nothing is subscribed, RaiseEvent does nothing.
            ''' </summary>
            Protected Sub RaisePropertyChanged(ByVal propertyName As String)
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End Sub
        End Class


        '=====================================================================================================================
        ' InsCDPAccountingResult 
        '=====================================================================================================================		
        <Serializable(), _
        System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
        DesignerCategoryAttribute("code"), _
        DebuggerStepThrough()> _
        Public Class InsCDPAccountingResult
            Implements INotifyPropertyChanged

            ''' <summary>
            ''' Carries the billing and account details of the response. DeliverySystem nests an
            ''' InsCDPDeliverySystem, which stays Nothing when its element is absent, so check it
            ''' before reading its user identifiers.
            ''' </summary>
            Private specialBillingIdField As String
            Public Property SpecialBillingId() As String
                Get
                    Return Me.specialBillingIdField
                End Get
                Set(value As String)
                    Me.specialBillingIdField = value
                    Me.RaisePropertyChanged("SpecialBillingId")
                End Set
            End Property

            Private deliverySystemField As InsCDPDeliverySystem
            Public Property DeliverySystem() As InsCDPDeliverySystem
                Get
                    Return Me.deliverySystemField
                End Get
                Set(value As InsCDPDeliverySystem)
                    ' Only the reference is stored, so later changes to the nested object's
                    ' properties raise that object's PropertyChanged, not this class's.
                    Me.deliverySystemField = value
                    Me.RaisePropertyChanged("DeliverySystem")
                End Set
            End Property

            Private accountNumberField As String
            Public Property AccountNumber() As String
                Get
                    Return Me.accountNumberField
                End Get
                Set(value As String)
                    ' The value is stored exactly as given, with no trimming or format check; for
                    ' example, "" serializes as an empty AccountNumber element, while Nothing
                    ' omits the element entirely.
                    Me.accountNumberField = value
                    Me.RaisePropertyChanged("AccountNumber")
                End Set
            End Property

            Private accountNameField As String
            Public Property AccountName() As String
                Get
                    Return Me.accountNameField
                End Get
                Set(value As String)
                    Me.accountNameField = value
                    Me.RaisePropertyChanged("AccountName")
                End Set
            End Property

            Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

            Protected Sub RaisePropertyChanged(ByVal propertyName As String)
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End Sub
        End Class


        '=====================================================================================================================
        ' InsCDPAdminResult 
        '=====================================================================================================================			
        <Serializable(), _
        System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
        DesignerCategoryAttribute("code"), _
        DebuggerStepThrough()> _
        Public Class InsCDPAdminResult
            Implements INotifyPropertyChanged

            ''' <summary>
            ''' The array is written as a Quotebacks wrapper element with one Quoteback child per
            ''' entry. IsNullable:=False means a null entry is not written as an xsi:nil element. A
            ''' Nothing array omits the wrapper altogether.
            ''' </summary>
            Private quotebacksField() As QBNameValuePair
            <XmlArrayItem("Quoteback", IsNullable:=False)> _
            Public Property Quotebacks() As QBNameValuePair()
                Get
                    Return Me.quotebacksField
                End Get
                Set(value As QBNameValuePair())
                    ' The array reference is stored as given, so replacing an element inside it
                    ' afterwards raises no PropertyChanged; assign a new array to notify
                    ' listeners.
                    Me.quotebacksField = value
                    Me.RaisePropertyChanged("Quotebacks")
                End Set
            End Property

            ''' <summary>
            ''' A Date is a value type and has no Specified companion, so XmlSerializer always
            ''' writes this element, using the default Date value when nothing was assigned.
            ''' </summary>
            Private dateRequestOrderedField As [Date]
            Public Property DateRequestOrdered() As [Date]
                Get
                    Return Me.dateRequestOrderedField
                End Get
                Set(value As [Date])
                    Me.dateRequestOrderedField = value
                    Me.RaisePropertyChanged("DateRequestOrdered")
                End Set
            End Property

            ''' <summary>
            ''' The received and completed timestamps use PrecisionDateTime rather than Date, so
            ''' code comparing them with DateRequestOrdered must go through that type's members, not
            ''' a plain Date.
            ''' </summary>
            Private dateRequestReceivedField As PrecisionDateTime
            Public Property DateRequestReceived() As PrecisionDateTime
                Get
                    Return Me.dateRequestReceivedField
                End Get
                Set(value As PrecisionDateTime)
                    Me.dateRequestReceivedField = value
                    Me.RaisePropertyChanged("DateRequestReceived")
                End Set
            End Property

            Private dateRequestCompletedField As PrecisionDateTime
            Public Property DateRequestCompleted() As PrecisionDateTime
                Get
                    Return Me.dateRequestCompletedField
                End Get
                Set(value As PrecisionDateTime)
                    Me.dateRequestCompletedField = value
                    Me.RaisePropertyChanged("DateRequestCompleted")
                End Set
            End Property

            Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

            Protected Sub RaisePropertyChanged(ByVal propertyName As String)
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End Sub
        End Class


        '=====================================================================================================================
        ' InsCommercialDataPrefillResult 
        '=====================================================================================================================			
        <Serializable(), _
        System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
        DesignerCategoryAttribute("code"), _
        DebuggerStepThrough()> _
        Public Class InsCommercialDataPrefillResult
            Implements INotifyPropertyChanged

            ''' <summary>
            ''' Forms the detailed body of a prefill response, reached through
            ''' CommercialDataPrefillResult.CommercialDataPrefillResult1. Each section is an
            ''' independent reference that stays Nothing when its element is missing. For example,
            ''' Admin may be filled while Accounting is Nothing, so consumers must check each
            ''' section before dereferencing it.
            ''' </summary>
            Private adminField As InsCDPAdminResult
            Public Property Admin() As InsCDPAdminResult
                Get
                    Return Me.adminField
                End Get
                Set(value As InsCDPAdminResult)
                    Me.adminField = value
                    Me.RaisePropertyChanged("Admin")
                End Set
            End Property

            Private accountingField As InsCDPAccountingResult
            Public Property Accounting() As InsCDPAccountingResult
                Get
                    Return Me.accountingField
                End Get
                Set(value As InsCDPAccountingResult)
                    Me.accountingField = value
                    Me.RaisePropertyChanged("Accounting")
                End Set
            End Property

            Private productOrderSummaryField As InsCDPProductOrderSummary
            Public Property ProductOrderSummary() As InsCDPProductOrderSummary
                Get
                    Return Me.productOrderSummaryField
                End Get
                Set(value As InsCDPProductOrderSummary)
                    Me.productOrderSummaryField = value
                    Me.RaisePropertyChanged("ProductOrderSummary")
                End Set
            End Property

            ''' <summary>
            ''' Messages and Alerts follow the same wrapper pattern as Quotebacks: a Messages
            ''' element holding Message children and an Alerts element holding Alert children.
            ''' </summary>
            Private messagesField() As InsInsuranceReportMessage
            <XmlArrayItem("Message", IsNullable:=False)> _
            Public Property Messages() As InsInsuranceReportMessage()
                Get
                    Return Me.messagesField
                End Get
                Set(value As InsInsuranceReportMessage())
                    Me.messagesField = value
                    Me.RaisePropertyChanged("Messages")
                End Set
            End Property

            Private alertsField() As InsCDPAlert
            <XmlArrayItem("Alert", IsNullable:=False)> _
            Public Property Alerts() As InsCDPAlert()
                Get
                    Return Me.alertsField
                End Get
                Set(value As InsCDPAlert())
                    Me.alertsField = value
                    Me.RaisePropertyChanged("Alerts")
                End Set
            End Property

            Private orderDatasetField As InsCDPOrderDataset
            Public Property OrderDataset() As InsCDPOrderDataset
                Get
                    Return Me.orderDatasetField
                End Get
                Set(value As InsCDPOrderDataset)
                    Me.orderDatasetField = value
                    Me.RaisePropertyChanged("OrderDataset")
                End Set
            End Property

            ''' <summary>
            ''' Sources is an InsCDPSources of Boolean flags, and each flag carries meaning only
            ''' together with its Specified companion.
            ''' </summary>
            Private sourcesField As InsCDPSources
            Public Property Sources() As InsCDPSources
                Get
                    Return Me.sourcesField
                End Get
                Set(value As InsCDPSources)
                    Me.sourcesField = value
                    Me.RaisePropertyChanged("Sources")
                End Set
            End Property

            Private prefillResultsField As InsCDPResults
            Public Property PrefillResults() As InsCDPResults
                Get
                    Return Me.prefillResultsField
                End Get
                Set(value As InsCDPResults)
                    Me.prefillResultsField = value
                    Me.RaisePropertyChanged("PrefillResults")
                End Set
            End Property

            Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

            Protected Sub RaisePropertyChanged(ByVal propertyName As String)
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End Sub
        End Class


        '=====================================================================================================================
        ' InsCDPSources 
        '=====================================================================================================================		
        <Serializable(), _
        System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
        DesignerCategoryAttribute("code"), _
        DebuggerStepThrough()> _
        Public Class InsCDPSources
            Implements INotifyPropertyChanged

            ''' <summary>
            ''' Each Boolean here is paired with a ...Specified flag because a Boolean cannot be
            ''' Nothing, so without the flag an absent element and an explicit False would look the
            ''' same. XmlSerializer writes the element only when its flag is True, and sets the flag
            ''' to True when it reads the element.
            ''' </summary>
            Private commercialAutoDataPrefillField As Boolean
            Public Property CommercialAutoDataPrefill() As Boolean
                Get
                    Return Me.commercialAutoDataPrefillField
                End Get
                Set(value As Boolean)
                    ' Setting CommercialAutoDataPrefill to True alone does not write it: while
                    ' CommercialAutoDataPrefillSpecified is still False, the element is omitted
                    ' from the output, so set both.
                    Me.commercialAutoDataPrefillField = value
                    Me.RaisePropertyChanged("CommercialAutoDataPrefill")
                End Set
            End Property

            ''' <summary>
            ''' XmlIgnore keeps the flag itself out of the XML. The serializer links it to
            ''' CommercialAutoDataPrefill only through the Specified name suffix, so renaming one
            ''' property without the other breaks the pairing.
            ''' </summary>
            Private commercialAutoDataPrefillFieldSpecified As Boolean
            <XmlIgnore()> _
            Public Property CommercialAutoDataPrefillSpecified() As Boolean
                Get
                    Return Me.commercialAutoDataPrefillFieldSpecified
                End Get
                Set(value As Boolean)
                    Me.commercialAutoDataPrefillFieldSpecified = value
                    Me.RaisePropertyChanged("CommercialAutoDataPrefillSpecified")
                End Set
            End Property

            ''' <summary>
            ''' Check FirmographicsSpecified before reading Firmographics; a document without the
            ''' element leaves both False, which is indistinguishable from an explicit False unless
            ''' the flag is consulted.
            ''' </summary>
            Private firmographicsField As Boolean
            Public Property Firmographics() As Boolean
                Get
                    Return Me.firmographicsField
                End Get
                Set(value As Boolean)
                    Me.firmographicsField = value
                    Me.RaisePropertyChanged("Firmographics")
                End Set
            End Property

            Private firmographicsFieldSpecified As Boolean
            <XmlIgnore()> _
            Public Property FirmographicsSpecified() As Boolean
                Get
                    Return Me.firmographicsFieldSpecified
                End Get
                Set(value As Boolean)
                    Me.firmographicsFieldSpecified = value
                    Me.RaisePropertyChanged("FirmographicsSpecified")
                End Set
            End Property

            ''' <summary>
            ''' WorkersComp follows the same pair rule. PropertyChanged fires separately for the
            ''' value and for its flag, so a caller that sets both raises two events.
            ''' </summary>
            Private workersCompField As Boolean
            Public Property WorkersComp() As Boolean
                Get
                    Return Me.workersCompField
                End Get
                Set(value As Boolean)
                    Me.workersCompField = value
                    Me.RaisePropertyChanged("WorkersComp")
                End Set
            End Property

            Private workersCompFieldSpecified As Boolean
            <XmlIgnore()> _
            Public Property WorkersCompSpecified() As Boolean
                Get
                    Return Me.workersCompFieldSpecified
                End Get
                Set(value As Boolean)
                    Me.workersCompFieldSpecified = value
                    Me.RaisePropertyChanged("WorkersCompSpecified")
                End Set
            End Property

            Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

            Protected Sub RaisePropertyChanged(ByVal propertyName As String)
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End Sub
        End Class


        '=====================================================================================================================
        ' CommercialDataPrefillResult 
        '=====================================================================================================================	
        <Serializable(), _
        System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
        DesignerCategoryAttribute("code"), _
        DebuggerStepThrough()> _
        Public Class CommercialDataPrefillResult
            Implements INotifyPropertyChanged

            ''' <summary>
            ''' Forms the outer wrapper of a prefill response: request identifiers, the detailed
            ''' result and a formatted report. Id, OrderId and ReferenceNumber are plain strings
            ''' with no checks, so any value, including empty, is stored and notified.
            ''' </summary>
            Private idField As String
            Public Property Id() As String
                Get
                    Return Me.idField
                End Get
                Set(value As String)
                    Me.idField = value
                    Me.RaisePropertyChanged("Id")
                End Set
            End Property

            Private orderIdField As String
            Public Property OrderId() As String
                Get
                    Return Me.orderIdField
                End Get
                Set(value As String)
                    Me.orderIdField = value
                    Me.RaisePropertyChanged("OrderId")
                End Set
            End Property

            Private referenceNumberField As String
            Public Property ReferenceNumber() As String
                Get
                    Return Me.referenceNumberField
                End Get
                Set(value As String)
                    Me.referenceNumberField = value
                    Me.RaisePropertyChanged("ReferenceNumber")
                End Set
            End Property

            ''' <summary>
            ''' The XML element keeps the name CommercialDataPrefillResult while the property
            ''' carries a 1 suffix. Changing the XmlElement name would stop existing documents from
            ''' filling this property, even though the code would still compile.
            ''' </summary>
            Private commercialDataPrefillResult1Field As InsCommercialDataPrefillResult
            <XmlElement("CommercialDataPrefillResult")> _
            Public Property CommercialDataPrefillResult1() As InsCommercialDataPrefillResult
                Get
                    Return Me.commercialDataPrefillResult1Field
                End Get
                Set(value As InsCommercialDataPrefillResult)
                    Me.commercialDataPrefillResult1Field = value
                    Me.RaisePropertyChanged("CommercialDataPrefillResult1")
                End Set
            End Property

            ''' <summary>
            ''' FormattedReport is a separate FormattedReportInfo stored alongside the structured
            ''' result; nothing in this class derives one from the other or keeps them consistent.
            ''' </summary>
            Private formattedReportField As FormattedReportInfo
            Public Property FormattedReport() As FormattedReportInfo
                Get
                    Return Me.formattedReportField
                End Get
                Set(value As FormattedReportInfo)
                    Me.formattedReportField = value
                    Me.RaisePropertyChanged("FormattedReport")
                End Set
            End Property

            Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

            Protected Sub RaisePropertyChanged(ByVal propertyName As String)
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End Sub
        End Class


        '=====================================================================================================================
        ' ClaimsDiscoveryHistory 
        '=====================================================================================================================	
        <Serializable(), _
        System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
        DesignerCategoryAttribute("code"), _
        DebuggerStepThrough()> _
        Public Class ClaimsDiscoveryHistory
            Implements INotifyPropertyChanged

            ''' <summary>
            ''' Groups property claim entries under one history type. Claims is written as a Claims
            ''' wrapper with one Claim child per entry, and a Nothing array omits the wrapper.
            ''' </summary>
            Private claimsField() As ClaimsDiscoveryPropertyClaim
            <XmlArrayItem("Claim", IsNullable:=False)> _
            Public Property Claims() As ClaimsDiscoveryPropertyClaim()
                Get
                    Return Me.claimsField
                End Get
                Set(value As ClaimsDiscoveryPropertyClaim())
                    Me.claimsField = value
                    Me.RaisePropertyChanged("Claims")
                End Set
            End Property

            ''' <summary>
            ''' Type is an enum, which is a value type, so TypeSpecified decides whether it appears.
            ''' With TypeSpecified False, the element is skipped even if Type was set. After reading
            ''' a document without the element, Type holds the enum's default and TypeSpecified is
            ''' False.
            ''' </summary>
            Private typeField As HistoryTypeEnum
            Public Property Type() As HistoryTypeEnum
                Get
                    Return Me.typeField
                End Get
                Set(value As HistoryTypeEnum)
                    Me.typeField = value
                    Me.RaisePropertyChanged("Type")
                End Set
            End Property

            Private typeFieldSpecified As Boolean
            <XmlIgnore()> _
            Public Property TypeSpecified() As Boolean
                Get
                    Return Me.typeFieldSpecified
                End Get
                Set(value As Boolean)
                    Me.typeFieldSpecified = value
                    Me.RaisePropertyChanged("TypeSpecified")
                End Set
            End Property

            Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

            Protected Sub RaisePropertyChanged(ByVal propertyName As String)
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End Sub
        End Class


        '=====================================================================================================================
        ' ClaimsDiscoveryPropertyClaim 
        '=====================================================================================================================
        <Serializable(), _
        System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"), _
        DesignerCategoryAttribute("code"), _
        DebuggerStepThrough()> _
        Public Class ClaimsDiscoveryPropertyClaim
            Inherits ClaimsDiscovery

            ''' <summary>
            ''' Extends ClaimsDiscovery with property-claim members. It declares no event or raiser,
            ''' so each RaisePropertyChanged call here resolves to the one inherited from
            ''' ClaimsDiscovery. The Order values 0 to 4 fix the element sequence of these members,
            ''' and XmlSerializer writes inherited members before them.
            ''' </summary>
            Private propertyClaimTypeField As PropertyClaimTypeEnum
            ''' <summary>
            ''' XmlSerializer rejects a type in which only some serialized members carry an Order,
            ''' so any new serialized member added here needs one too. The XmlIgnore'd Specified
            ''' flags need none.
            ''' </summary>
            <XmlElement(Order:=0)> _
            Public Property PropertyClaimType() As PropertyClaimTypeEnum
                Get
                    Return Me.propertyClaimTypeField
                End Get
                Set(value As PropertyClaimTypeEnum)
                    Me.propertyClaimTypeField = value
                    Me.RaisePropertyChanged("PropertyClaimType")
                End Set
            End Property

            ''' <summary>
            ''' PropertyClaimTypeSpecified must be True for PropertyClaimType to be written. When
            ''' reading, it tells a real value apart from the enum default left by an absent
            ''' element.
            ''' </summary>
            Private propertyClaimTypeFieldSpecified As Boolean
            <XmlIgnore()> _
            Public Property PropertyClaimTypeSpecified() As Boolean
                Get
                    Return Me.propertyClaimTypeFieldSpecified
                End Get
                Set(value As Boolean)
                    Me.propertyClaimTypeFieldSpecified = value
                    Me.RaisePropertyChanged("PropertyClaimTypeSpecified")
                End Set
            End Property

            Private propertyPolicyField As PropertyPolicyType
            <XmlElement(Order:=1)> _
            Public Property PropertyPolicy() As PropertyPolicyType
                Get
                    Return Me.propertyPolicyField
                End Get
                Set(value As PropertyPolicyType)
                    Me.propertyPolicyField = value
                    Me.RaisePropertyChanged("PropertyPolicy")
                End Set
            End Property

            ''' <summary>
            ''' ContributorAmbestNumber is a string with no Specified flag; it is omitted from the
            ''' output when Nothing and stored without any format check.
            ''' </summary>
            Private contributorAmbestNumberField As String
            <XmlElement(Order:=2)> _
            Public Property ContributorAmbestNumber() As String
                Get
                    Return Me.contributorAmbestNumberField
                End Get
                Set(value As String)
                    Me.contributorAmbestNumberField = value
                    Me.RaisePropertyChanged("ContributorAmbestNumber")
                End Set
            End Property

            Private mortgageField As PropertyMortgageType
            <XmlElement(Order:=3)> _
            Public Property Mortgage() As PropertyMortgageType
                Get
                    Return Me.mortgageField
                End Get
                Set(value As PropertyMortgageType)
                    Me.mortgageField = value
                    Me.RaisePropertyChanged("Mortgage")
                End Set
            End Property

            ''' <summary>
            ''' Disposition uses the same Specified pairing. Reading a claim without a Disposition
            ''' element leaves DispositionSpecified False and Disposition at its enum default, which
            ''' must not be taken as a reported disposition.
            ''' </summary>
            Private dispositionField As ClaimPaymentDispositionEnum
            <XmlElement(Order:=4)> _
            Public Property Disposition() As ClaimPaymentDispositionEnum
                Get
                    Return Me.dispositionField
                End Get
                Set(value As ClaimPaymentDispositionEnum)
                    Me.dispositionField = value
                    Me.RaisePropertyChanged("Disposition")
                End Set
            End Property

            Private dispositionFieldSpecified As Boolean
            <XmlIgnore()> _
            Public Property DispositionSpecified() As Boolean
                Get
                    Return Me.dispositionFieldSpecified
                End Get
                Set(value As Boolean)
                    ' Setting the flag alone, without assigning Disposition, writes the enum's
                    ' default value as the element, so assign the value before turning the flag
                    ' on.
                    Me.dispositionFieldSpecified = value
                    Me.RaisePropertyChanged("DispositionSpecified")
                End Set
            End Property
        End Class

    End Namespace

End Namespace
