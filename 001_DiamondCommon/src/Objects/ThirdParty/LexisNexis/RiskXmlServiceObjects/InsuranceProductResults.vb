' Maps the results section of an XML response onto property bags that XmlSerializer reads and
' writes, with one class for each element shape. InsuranceProductResults is the root holder. Each
' of its properties is either a single nested group object or an array of item results, and any
' group whose element is absent stays Nothing after reading. The nested groups for score and
' vehicle identification hold repeated Result elements followed by further elements in a fixed
' order. RequesterInformation carries the requester's identifying strings and codes. Every setter
' stores the value and then raises PropertyChanged with the property's name, so listeners see each
' assignment, including those XmlSerializer makes while reading a document.
Imports System.ComponentModel

Imports Diamond.Common.Objects.ThirdParty.LexisNexis.LexisNexisBase

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
''' <summary>
''' XmlType qualifies this class's member elements with the given namespace. Serializable allows
''' runtime serialization, and DebuggerStepThrough makes the debugger step over these accessors.
''' DesignerCategory("code") keeps designers opening the file as code. No member of this class
''' carries an Order, so it is not bound by the all-or-none Order rule that the nested classes below
''' follow.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsuranceProductResults
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Like every single-object field here, this is Nothing until set. XmlSerializer writes no
    ''' element for a Nothing value and leaves the field Nothing when its element is absent, so
    ''' readers must null-check each group before use.
    ''' </summary>
    Private scoreResultField As InsuranceProductResultsScoreResult

    ''' <summary>
    ''' Its element shape is the nested class defined below: repeated Result items followed by
    ''' requester details.
    ''' </summary>
    Private vehicleIdentificationResultsField As InsuranceProductResultsVehicleIdentificationResults

    Private clueAutoResultsField As InsuranceProductResultsClueAutoResults

    Private currentCarrierResultsField As InsuranceProductResultsCurrentCarrierResults

    Private cluePropertyResultsField As InsuranceProductResultsCluePropertyResults

    Private mVRResultsField As InsuranceProductResultsMVRResults

    ''' <summary>
    ''' Array fields like this one pair with an XmlArrayItem on their property. They map to a
    ''' wrapper element that holds one child per entry, unlike the group classes, which define their
    ''' own child elements.
    ''' </summary>
    Private lenderInsuranceVerificationResultsField() As LenderInsuranceVerificationResult

    Private decoderResultsField As InsuranceProductResultsDecoderResults

    Private nationalCreditFileResultsField As InsuranceProductResultsNationalCreditFileResults

    Private commercialCreditResultsField As InsuranceProductResultsCommercialCreditResults

    Private clueCommercialResultsField As InsuranceProductResultsClueCommercialResults

    Private commercialDataPrefillResultsField As InsuranceProductResultsCommercialDataPrefillResults

    Private instantIDResultsField As InsuranceProductResultsInstantIDResults

    Private physiciansInfoResultsField() As PhysiciansInfoResult

    Private lifeEIRResultsField As InsuranceProductResultsLifeEIRResults

    Private foreclosureVacancyResultsField() As InsForeclosureVacancyResult

    Private propertyInfoResultsField() As InsPropertyInfoResult

    Private buildingPermitResultsField() As InsBuildingPermitResult

    Private waterCraftResultsField() As InsWaterCraftResult

    Private claimsDataFillResultsField() As InsClaimsDatafillResult

    Private policeReportResultsField() As InsPoliceReportResult

    Private leadOptimizerResultsField() As InsLeadOptimizerResult

    Private autoDataPrefillResultsField() As AutoDataPrefillResult

    Private locationRiskFactorResultsField() As LocationFactorsResult

    Private vehicleHistoryReportResultsField() As VehicleHistoryReportResult

    Private vehicleBuildReportResultsField() As VehicleBuildReportResult

    Private vINsightsReportResultsField() As VINsightsReportResult

    Private carrierDiscoveryResultsField() As CarrierDiscoveryResult

    Private autoCheckReportResultsField As InsuranceProductResultsAutoCheckReportResults

    Private telematicsOnDemandReportResultsField() As TelematicsOnDemandReportResult

    Private iAMInstantIDResultsField As InsuranceProductResultsIAMInstantIDResults

    Private iAMPhoneFinderResultsField As InsuranceProductResultsIAMPhoneFinderResults

    Private insurancePaymentHistoryReportResultsField() As InsurancePaymentHistoryReportResult

    Private textForQuoteResultsField() As TextForQuoteResult

    Private rXResultField As InsuranceProductResultsRXResult

    Private addressFinderResultsField As InsuranceProductResultsAddressFinderResults

    Private roofTopReportResultsField() As RooftopReportResult

    '''<remarks/>
    Public Property ScoreResult() As InsuranceProductResultsScoreResult
        Get
            ' The getter returns the stored reference itself. Changes a caller makes to the
            ' returned object alter this instance's data, but no PropertyChanged is raised here
            ' for them.
            Return Me.scoreResultField
        End Get
        Set
            Me.scoreResultField = value
            ' The value is stored first and the event is raised after, so a handler that reads
            ' ScoreResult already sees the new value. No comparison is made, so assigning the same
            ' reference again still raises the event.
            Me.RaisePropertyChanged("ScoreResult")
        End Set
    End Property

    '''<remarks/>
    Public Property VehicleIdentificationResults() As InsuranceProductResultsVehicleIdentificationResults
        Get
            Return Me.vehicleIdentificationResultsField
        End Get
        Set
            Me.vehicleIdentificationResultsField = value
            Me.RaisePropertyChanged("VehicleIdentificationResults")
        End Set
    End Property

    '''<remarks/>
    Public Property ClueAutoResults() As InsuranceProductResultsClueAutoResults
        Get
            Return Me.clueAutoResultsField
        End Get
        Set
            Me.clueAutoResultsField = value
            Me.RaisePropertyChanged("ClueAutoResults")
        End Set
    End Property

    '''<remarks/>
    Public Property CurrentCarrierResults() As InsuranceProductResultsCurrentCarrierResults
        Get
            Return Me.currentCarrierResultsField
        End Get
        Set
            Me.currentCarrierResultsField = value
            Me.RaisePropertyChanged("CurrentCarrierResults")
        End Set
    End Property

    '''<remarks/>
    Public Property CluePropertyResults() As InsuranceProductResultsCluePropertyResults
        Get
            Return Me.cluePropertyResultsField
        End Get
        Set
            Me.cluePropertyResultsField = value
            Me.RaisePropertyChanged("CluePropertyResults")
        End Set
    End Property

    '''<remarks/>
    Public Property MVRResults() As InsuranceProductResultsMVRResults
        Get
            Return Me.mVRResultsField
        End Get
        Set
            Me.mVRResultsField = value
            Me.RaisePropertyChanged("MVRResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Result", IsNullable:=false)>
    Public Property LenderInsuranceVerificationResults() As LenderInsuranceVerificationResult()
        Get
            ' The XmlArrayItem makes XmlSerializer write this array as a
            ' LenderInsuranceVerificationResults wrapper with one Result child per entry. Two
            ' entries give two Result children, an empty array gives an empty wrapper, and Nothing
            ' writes no wrapper at all. Because IsNullable is false, a Nothing entry inside the
            ' array is skipped rather than written as a nil element.
            Return Me.lenderInsuranceVerificationResultsField
        End Get
        Set
            ' Reading a document assigns the whole array through this setter, so the event fires
            ' once per array, not once per item.
            Me.lenderInsuranceVerificationResultsField = value
            Me.RaisePropertyChanged("LenderInsuranceVerificationResults")
        End Set
    End Property

    '''<remarks/>
    Public Property DecoderResults() As InsuranceProductResultsDecoderResults
        Get
            Return Me.decoderResultsField
        End Get
        Set
            Me.decoderResultsField = value
            Me.RaisePropertyChanged("DecoderResults")
        End Set
    End Property

    '''<remarks/>
    Public Property NationalCreditFileResults() As InsuranceProductResultsNationalCreditFileResults
        Get
            Return Me.nationalCreditFileResultsField
        End Get
        Set
            Me.nationalCreditFileResultsField = value
            Me.RaisePropertyChanged("NationalCreditFileResults")
        End Set
    End Property

    '''<remarks/>
    Public Property CommercialCreditResults() As InsuranceProductResultsCommercialCreditResults
        Get
            Return Me.commercialCreditResultsField
        End Get
        Set
            Me.commercialCreditResultsField = value
            Me.RaisePropertyChanged("CommercialCreditResults")
        End Set
    End Property

    '''<remarks/>
    Public Property ClueCommercialResults() As InsuranceProductResultsClueCommercialResults
        Get
            Return Me.clueCommercialResultsField
        End Get
        Set
            Me.clueCommercialResultsField = value
            Me.RaisePropertyChanged("ClueCommercialResults")
        End Set
    End Property

    '''<remarks/>
    Public Property CommercialDataPrefillResults() As InsuranceProductResultsCommercialDataPrefillResults
        Get
            Return Me.commercialDataPrefillResultsField
        End Get
        Set
            Me.commercialDataPrefillResultsField = value
            Me.RaisePropertyChanged("CommercialDataPrefillResults")
        End Set
    End Property

    '''<remarks/>
    Public Property InstantIDResults() As InsuranceProductResultsInstantIDResults
        Get
            Return Me.instantIDResultsField
        End Get
        Set
            Me.instantIDResultsField = value
            Me.RaisePropertyChanged("InstantIDResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("Result", IsNullable:=false)>
    Public Property PhysiciansInfoResults() As PhysiciansInfoResult()
        Get
            ' The item element name Result is also used by the lender list. Items are told apart
            ' only by the wrapper element they sit in.
            Return Me.physiciansInfoResultsField
        End Get
        Set
            Me.physiciansInfoResultsField = value
            Me.RaisePropertyChanged("PhysiciansInfoResults")
        End Set
    End Property

    '''<remarks/>
    Public Property LifeEIRResults() As InsuranceProductResultsLifeEIRResults
        Get
            Return Me.lifeEIRResultsField
        End Get
        Set
            Me.lifeEIRResultsField = value
            Me.RaisePropertyChanged("LifeEIRResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ForeclosureVacancyResult", IsNullable:=false)>
    Public Property ForeclosureVacancyResults() As InsForeclosureVacancyResult()
        Get
            ' The item element is named ForeclosureVacancyResult, while the item type is
            ' InsForeclosureVacancyResult. The explicit name in the attribute ties the two
            ' together, so renaming the class leaves the expected XML unchanged.
            Return Me.foreclosureVacancyResultsField
        End Get
        Set
            Me.foreclosureVacancyResultsField = value
            Me.RaisePropertyChanged("ForeclosureVacancyResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("PropertyInfoResult", IsNullable:=false)>
    Public Property PropertyInfoResults() As InsPropertyInfoResult()
        Get
            Return Me.propertyInfoResultsField
        End Get
        Set
            Me.propertyInfoResultsField = value
            Me.RaisePropertyChanged("PropertyInfoResults")
        End Set
    End Property


    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("BuildingPermitResult", IsNullable:=false)>
    Public Property BuildingPermitResults() As InsBuildingPermitResult()
        Get
            ' The same explicit naming applies: BuildingPermitResult elements are read into
            ' InsBuildingPermitResult objects.
            Return Me.buildingPermitResultsField
        End Get
        Set
            Me.buildingPermitResultsField = value
            Me.RaisePropertyChanged("BuildingPermitResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("WaterCraftResult", IsNullable:=false)>
    Public Property WaterCraftResults() As InsWaterCraftResult()
        Get
            Return Me.waterCraftResultsField
        End Get
        Set
            Me.waterCraftResultsField = value
            Me.RaisePropertyChanged("WaterCraftResults")
        End Set
    End Property


    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("ClaimsDataFillResult", IsNullable:=false)>
    Public Property ClaimsDataFillResults() As InsClaimsDatafillResult()
        Get
            ' ClaimsDataFillResult items are read into InsClaimsDatafillResult. XML names are
            ' case-sensitive, so the capital F in the attribute must match the document even
            ' though the class name spells it with a lower-case f.
            Return Me.claimsDataFillResultsField
        End Get
        Set
            Me.claimsDataFillResultsField = value
            Me.RaisePropertyChanged("ClaimsDataFillResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("PoliceReportResult", IsNullable:=false)>
    Public Property PoliceReportResults() As InsPoliceReportResult()
        Get
            Return Me.policeReportResultsField
        End Get
        Set
            Me.policeReportResultsField = value
            Me.RaisePropertyChanged("PoliceReportResults")
        End Set
    End Property


    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("LeadOptimizerResult", IsNullable:=false)>
    Public Property LeadOptimizerResults() As InsLeadOptimizerResult()
        Get
            Return Me.leadOptimizerResultsField
        End Get
        Set
            Me.leadOptimizerResultsField = value
            Me.RaisePropertyChanged("LeadOptimizerResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>
    Public Property AutoDataPrefillResults() As AutoDataPrefillResult()
        Get
            ' No item name is given, so XmlSerializer names each child after the item type's XML
            ' type name. Renaming AutoDataPrefillResult or changing its own XmlType would change
            ' the element this list expects.
            Return Me.autoDataPrefillResultsField
        End Get
        Set
            Me.autoDataPrefillResultsField = value
            Me.RaisePropertyChanged("AutoDataPrefillResults")
        End Set
    End Property


    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("LocationRiskFactorsResult", IsNullable:=false)>
    Public Property LocationRiskFactorResults() As LocationFactorsResult()
        Get
            ' Item elements are named LocationRiskFactorsResult while the class is
            ' LocationFactorsResult. Without the explicit name, the serializer would expect the
            ' class's own name, and a document using the longer name would yield an array with no
            ' items.
            Return Me.locationRiskFactorResultsField
        End Get
        Set
            Me.locationRiskFactorResultsField = value
            Me.RaisePropertyChanged("LocationRiskFactorResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>
    Public Property VehicleHistoryReportResults() As VehicleHistoryReportResult()
        Get
            ' Like the other lists without an item name, this one takes its child element name
            ' from the item type.
            Return Me.vehicleHistoryReportResultsField
        End Get
        Set
            Me.vehicleHistoryReportResultsField = value
            Me.RaisePropertyChanged("VehicleHistoryReportResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>
    Public Property VehicleBuildReportResults() As VehicleBuildReportResult()
        Get
            Return Me.vehicleBuildReportResultsField
        End Get
        Set
            Me.vehicleBuildReportResultsField = value
            Me.RaisePropertyChanged("VehicleBuildReportResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>
    Public Property VINsightsReportResults() As VINsightsReportResult()
        Get
            Return Me.vINsightsReportResultsField
        End Get
        Set
            Me.vINsightsReportResultsField = value
            Me.RaisePropertyChanged("VINsightsReportResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>
    Public Property CarrierDiscoveryResults() As CarrierDiscoveryResult()
        Get
            Return Me.carrierDiscoveryResultsField
        End Get
        Set
            Me.carrierDiscoveryResultsField = value
            Me.RaisePropertyChanged("CarrierDiscoveryResults")
        End Set
    End Property

    '''<remarks/>
    Public Property AutoCheckReportResults() As InsuranceProductResultsAutoCheckReportResults
        Get
            ' Unlike the neighbouring vehicle report lists, this is a single nested group object.
            ' Its element's children are bound by that group class rather than by an XmlArrayItem
            ' list.
            Return Me.autoCheckReportResultsField
        End Get
        Set
            Me.autoCheckReportResultsField = value
            Me.RaisePropertyChanged("AutoCheckReportResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>
    Public Property TelematicsOnDemandReportResults() As TelematicsOnDemandReportResult()
        Get
            Return Me.telematicsOnDemandReportResultsField
        End Get
        Set
            Me.telematicsOnDemandReportResultsField = value
            Me.RaisePropertyChanged("TelematicsOnDemandReportResults")
        End Set
    End Property


    '''<remarks/>
    Public Property IAMInstantIDResults() As InsuranceProductResultsIAMInstantIDResults
        Get
            ' This is kept apart from InstantIDResults. The two bind to different element names
            ' and different group types, so filling one never fills the other.
            Return Me.iAMInstantIDResultsField
        End Get
        Set
            Me.iAMInstantIDResultsField = value
            Me.RaisePropertyChanged("IAMInstantIDResults")
        End Set
    End Property

    '''<remarks/>
    Public Property IAMPhoneFinderResults() As InsuranceProductResultsIAMPhoneFinderResults
        Get
            Return Me.iAMPhoneFinderResultsField
        End Get
        Set
            Me.iAMPhoneFinderResultsField = value
            Me.RaisePropertyChanged("IAMPhoneFinderResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>
    Public Property InsurancePaymentHistoryReportResults() As InsurancePaymentHistoryReportResult()
        Get
            Return Me.insurancePaymentHistoryReportResultsField
        End Get
        Set
            Me.insurancePaymentHistoryReportResultsField = value
            Me.RaisePropertyChanged("InsurancePaymentHistoryReportResults")
        End Set
    End Property


    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>
    Public Property TextForQuoteResults() As TextForQuoteResult()
        Get
            Return Me.textForQuoteResultsField
        End Get
        Set
            Me.textForQuoteResultsField = value
            Me.RaisePropertyChanged("TextForQuoteResults")
        End Set
    End Property

    '''<remarks/>
    Public Property RXResult() As InsuranceProductResultsRXResult
        Get
            ' This is a single group object despite the neighbouring plural result lists, so its
            ' element appears at most once.
            Return Me.rXResultField
        End Get
        Set
            Me.rXResultField = value
            Me.RaisePropertyChanged("RXResult")
        End Set
    End Property

    '''<remarks/>
    Public Property AddressFinderResults() As InsuranceProductResultsAddressFinderResults
        Get
            Return Me.addressFinderResultsField
        End Get
        Set
            Me.addressFinderResultsField = value
            Me.RaisePropertyChanged("AddressFinderResults")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute("RoofTopReportResult", IsNullable:=false)>
    Public Property RoofTopReportResults() As RooftopReportResult()
        Get
            ' The item element RoofTopReportResult differs only in case from the class
            ' RooftopReportResult. Because XML names are case-sensitive, the explicit name is
            ' needed for the capital T to match documents.
            Return Me.roofTopReportResultsField
        End Get
        Set
            Me.roofTopReportResultsField = value
            Me.RaisePropertyChanged("RoofTopReportResults")
        End Set
    End Property

    ''' <summary>
    ''' The event is declared through Implements, so code holding the object as
    ''' INotifyPropertyChanged receives the same notifications as code using the class directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' All setters in this class share this method. It is Protected so that derived classes can
    ''' raise notifications for their own properties.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so unobserved instances, such as
        ' those built during deserialization, pay only for the call. The argument carries the
        ' literal name passed by the setter, which must match the property name exactly for
        ' bindings to refresh.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsuranceProductResultsScoreResult
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' AnonymousType marks this as an inline type of its parent element rather than a named schema
    ''' type. Its children are written in Order 0, 1, 2: Result items, then TransactionDetailsEx,
    ''' then FormattedReport items. Because Order is set on one member, XmlSerializer requires it on
    ''' every serialized member of the class, so a new property added without an Order makes
    ''' serializer construction fail.
    ''' </summary>
    Private resultField() As InsuranceScoreResult

    Private transactionDetailsExField As TransactionDetailsEx

    Private formattedReportField() As FormattedReportInfo

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Result", Order:=0)>
    Public Property Result() As InsuranceScoreResult()
        Get
            ' XmlElement rather than XmlArrayItem means there is no wrapper. Each entry appears as
            ' its own Result element directly inside the score group, and the Result siblings are
            ' gathered into this one array on read.
            Return Me.resultField
        End Get
        Set
            Me.resultField = value
            Me.RaisePropertyChanged("Result")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
    Public Property TransactionDetailsEx() As TransactionDetailsEx
        Get
            ' No explicit element name is given, so the element takes the property name
            ' TransactionDetailsEx and sits between the Result items and the FormattedReport
            ' items.
            Return Me.transactionDetailsExField
        End Get
        Set
            Me.transactionDetailsExField = value
            Me.RaisePropertyChanged("TransactionDetailsEx")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("FormattedReport", Order:=2)>
    Public Property FormattedReport() As FormattedReportInfo()
        Get
            Return Me.formattedReportField
        End Get
        Set
            ' Each entry is written as a FormattedReport element after TransactionDetailsEx. A
            ' Nothing array writes none.
            Me.formattedReportField = value
            Me.RaisePropertyChanged("FormattedReport")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' This raiser belongs to the score group alone. Listeners on the root object are not told
        ' when these properties change.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsuranceProductResultsVehicleIdentificationResults
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The layout matches the score group but has two members: Result items at Order 0, then the
    ''' RequesterInformation element at Order 1. The all-or-none Order rule applies here as well.
    ''' </summary>
    Private resultField() As InsVehicleIdentificationResult

    Private requesterInformationField As RequesterInformation

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Result", Order:=0)>
    Public Property Result() As InsVehicleIdentificationResult()
        Get
            Return Me.resultField
        End Get
        Set
            ' Assigning Nothing clears the items and still raises PropertyChanged for Result.
            Me.resultField = value
            Me.RaisePropertyChanged("Result")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
    Public Property RequesterInformation() As RequesterInformation
        Get
            ' The nested RequesterInformation object is held by reference. Replacing it raises the
            ' event here, but edits to its own properties raise only on that object.
            Return Me.requesterInformationField
        End Get
        Set
            Me.requesterInformationField = value
            Me.RaisePropertyChanged("RequesterInformation")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The sender is always this group instance, so a handler attached to several groups can
        ' tell them apart by sender.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class RequesterInformation
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' No member carries XmlElement or Order, so each element takes its property's name. The class
    ''' can gain members without the Order rule that its parent group must follow.
    ''' </summary>
    Private classificationField As String

    Private nameField As String

    Private accountNumberField As String

    Private carrierIdField As String

    Private carrierAgencyAcctNoField As String

    Private billingCodeField As String

    ''' <summary>
    ''' An enum field cannot be Nothing, so it holds its zero value until set. Whether that value
    ''' came from a document is tracked by the next field.
    ''' </summary>
    Private lineOfBusinessField As LineOfBusinessEnum

    ''' <summary>
    ''' This follows XmlSerializer's Specified pattern. While the flag is False, LineOfBusiness is
    ''' not written at all, and reading a LineOfBusiness element sets it True. For example, a fresh
    ''' object writes no LineOfBusiness element even though the enum holds its zero value; after
    ''' assigning LineOfBusiness, this flag must be set True as well or the value is left out of the
    ''' output.
    ''' </summary>
    Private lineOfBusinessFieldSpecified As Boolean

    Private referenceCodeField As String

    Private endUserField As EndUserInfo

    Private customerOrganizationField As CustomerOrganization

    Private clientIdentificationField As ClientIdentification

    Private queryIdField As String

    Private gLBPurposeField As String

    Private dLPurposeField As String

    '''<remarks/>
    Public Property Classification() As String
        Get
            ' A string left as Nothing produces no element, while an empty string produces an
            ' empty element. The two are therefore not interchangeable in output, and an empty
            ' element read back gives an empty string.
            Return Me.classificationField
        End Get
        Set
            Me.classificationField = value
            Me.RaisePropertyChanged("Classification")
        End Set
    End Property

    '''<remarks/>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
        End Set
    End Property

    '''<remarks/>
    Public Property AccountNumber() As String
        Get
            Return Me.accountNumberField
        End Get
        Set
            Me.accountNumberField = value
            Me.RaisePropertyChanged("AccountNumber")
        End Set
    End Property

    '''<remarks/>
    Public Property CarrierId() As String
        Get
            Return Me.carrierIdField
        End Get
        Set
            Me.carrierIdField = value
            Me.RaisePropertyChanged("CarrierId")
        End Set
    End Property

    '''<remarks/>
    Public Property CarrierAgencyAcctNo() As String
        Get
            Return Me.carrierAgencyAcctNoField
        End Get
        Set
            Me.carrierAgencyAcctNoField = value
            Me.RaisePropertyChanged("CarrierAgencyAcctNo")
        End Set
    End Property

    '''<remarks/>
    Public Property BillingCode() As String
        Get
            Return Me.billingCodeField
        End Get
        Set
            Me.billingCodeField = value
            Me.RaisePropertyChanged("BillingCode")
        End Set
    End Property

    '''<remarks/>
    Public Property LineOfBusiness() As LineOfBusinessEnum
        Get
            Return Me.lineOfBusinessField
        End Get
        Set
            ' Setting LineOfBusiness does not change the Specified flag, and each of the two
            ' setters raises its own notification.
            Me.lineOfBusinessField = value
            Me.RaisePropertyChanged("LineOfBusiness")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>
    Public Property LineOfBusinessSpecified() As Boolean
        Get
            ' XmlIgnore keeps the flag itself out of the XML. The serializer still looks the flag
            ' up by name, so it must stay named LineOfBusiness followed by Specified.
            Return Me.lineOfBusinessFieldSpecified
        End Get
        Set
            Me.lineOfBusinessFieldSpecified = value
            Me.RaisePropertyChanged("LineOfBusinessSpecified")
        End Set
    End Property

    '''<remarks/>
    Public Property ReferenceCode() As String
        Get
            Return Me.referenceCodeField
        End Get
        Set
            Me.referenceCodeField = value
            Me.RaisePropertyChanged("ReferenceCode")
        End Set
    End Property

    '''<remarks/>
    Public Property EndUser() As EndUserInfo
        Get
            Return Me.endUserField
        End Get
        Set
            ' EndUser, CustomerOrganization and ClientIdentification are nested objects, each
            ' written as a child element with its own content when not Nothing.
            Me.endUserField = value
            Me.RaisePropertyChanged("EndUser")
        End Set
    End Property

    '''<remarks/>
    Public Property CustomerOrganization() As CustomerOrganization
        Get
            Return Me.customerOrganizationField
        End Get
        Set
            Me.customerOrganizationField = value
            Me.RaisePropertyChanged("CustomerOrganization")
        End Set
    End Property

    '''<remarks/>
    Public Property ClientIdentification() As ClientIdentification
        Get
            Return Me.clientIdentificationField
        End Get
        Set
            Me.clientIdentificationField = value
            Me.RaisePropertyChanged("ClientIdentification")
        End Set
    End Property

    '''<remarks/>
    Public Property QueryId() As String
        Get
            Return Me.queryIdField
        End Get
        Set
            ' Like the other strings here, the value is stored as given, with no format, length or
            ' emptiness check in the setter.
            Me.queryIdField = value
            Me.RaisePropertyChanged("QueryId")
        End Set
    End Property

    '''<remarks/>
    Public Property GLBPurpose() As String
        Get
            Return Me.gLBPurposeField
        End Get
        Set
            Me.gLBPurposeField = value
            Me.RaisePropertyChanged("GLBPurpose")
        End Set
    End Property

    '''<remarks/>
    Public Property DLPurpose() As String
        Get
            Return Me.dLPurposeField
        End Get
        Set
            Me.dLPurposeField = value
            Me.RaisePropertyChanged("DLPurpose")
        End Set
    End Property

    ''' <summary>
    ''' Each class in this file declares its own event and raiser rather than sharing a base, so any
    ''' change to notification behaviour must be repeated in every class.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' This raiser is called with the property name from each setter, including
        ' LineOfBusinessSpecified, so listeners also see the flag change when XmlSerializer sets
        ' it during reading.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
