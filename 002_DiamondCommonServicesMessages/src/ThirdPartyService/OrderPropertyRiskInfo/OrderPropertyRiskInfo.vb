' Holds the request and response data for a property risk information call. Request and Response
' wrap RequestData and ResponseData through the generic RequestBase and ResponseBase under fixed
' wrapper names, so the DataMember names here are the XML element names on the wire. Every
' DataMember in the file uses EmitDefaultValue False, so zero, False and Nothing values are left
' out of the message and the receiver reads the type default instead. The collection getters and
' the request's Location getter create an empty instance on first read, so callers can add to them
' without a Nothing check.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Enums.Web
Imports Diamond.Common.Enums.[Interface]

Namespace ThirdPartyService.OrderPropertyRiskInfo

#Region "Request"

    ''' <summary>
    ''' The KnownType list registers extra types with the data contract serializer, so instances of
    ''' them can be read back when they appear where a base type or Object is declared. A new
    ''' polymorphic type carried in this request has to be added here or deserialization of that
    ''' message fails.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Objects.Policy.Location))> _
    <KnownType(GetType(PropertyRiskInfoTransmission))> _
    <KnownType(GetType(RouteType))> _
    <KnownType(GetType(Global.Diamond.Common.Enums.Interface.InterfaceType))> _
    <KnownType(GetType(SelectedRiskAddressType))> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Private Members"
        ''' <summary>
        ''' Kept as a plain Integer, so 0 is never written and the receiver sees 0 for an unset id.
        ''' </summary>
        <DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)> Private m_InterfaceTypeId As Integer
        <DataMember(Name:="Location", EmitDefaultValue:=False)> Private m_Location As Objects.Policy.Location
        ''' <summary>
        ''' Unlike Location, this field is not created on read, so PolicyImage can return Nothing
        ''' and is then left out of the message.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Objects.Policy.Image
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
        ''' <summary>
        ''' False for either flag is omitted, and the receiver reads an absent element as False, so
        ''' the flags round-trip unchanged.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Private m_SystemGenerated As Boolean
        <DataMember(Name:="ForceNewToken", EmitDefaultValue:=False)> Private m_ForceNewToken As Boolean
        <DataMember(Name:="RouteType", EmitDefaultValue:=False)> Private m_RouteType As RouteType
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Private m_LocationNum As Integer
        ''' <summary>
        ''' The address parts are carried as text with no parsing or validation here; a Nothing
        ''' value is omitted, while an empty string is not the default and is still written.
        ''' </summary>
        <DataMember(Name:="LocationAddressLatitude", EmitDefaultValue:=False)> Private m_LocationAddressLatitude As String
        <DataMember(Name:="LocationAddressLongitude", EmitDefaultValue:=False)> Private m_LocationAddressLongitude As String
        <DataMember(Name:="LocationStreetAddress", EmitDefaultValue:=False)> Private m_LocationStreetAddress As String
        <DataMember(Name:="LocationCity", EmitDefaultValue:=False)> Private m_LocationCity As String
        <DataMember(Name:="LocationStateName", EmitDefaultValue:=False)> Private m_LocationStateName As String
        <DataMember(Name:="LocationZip", EmitDefaultValue:=False)> Private m_LocationZip As String
        <DataMember(Name:="LocationElevation", EmitDefaultValue:=False)> Private m_LocationElevation As String
        <DataMember(Name:="LocationCounty", EmitDefaultValue:=False)> Private m_LocationCounty As String
        <DataMember(Name:="LocationCountry", EmitDefaultValue:=False)> Private m_LocationCountry As String
        ''' <summary>
        ''' Coverage limits, values and deductibles travel as strings, so any number formatting is
        ''' up to the caller and the receiver.
        ''' </summary>
        <DataMember(Name:="CoverageADwellingLimit", EmitDefaultValue:=False)> Private m_CoverageADwellingLimit As String
        <DataMember(Name:="CoverageBOtherStructuresLimit", EmitDefaultValue:=False)> Private m_CoverageBOtherStructuresLimit As String
        <DataMember(Name:="CoverageCPersonalPropertyLimit", EmitDefaultValue:=False)> Private m_CoverageCPersonalPropertyLimit As String
        <DataMember(Name:="CoverageDLossOfUseLimit", EmitDefaultValue:=False)> Private m_CoverageDLossOfUseLimit As String
        ''' <summary>
        ''' A factor of exactly 0.0 is not emitted and arrives as 0.0, so "unset" and "zero" cannot
        ''' be told apart.
        ''' </summary>
        <DataMember(Name:="OrdinanceFactor", EmitDefaultValue:=False)> Private m_OrdinanceFactor As Double
        <DataMember(Name:="OccupancyCode", EmitDefaultValue:=False)> Private m_OccupancyCode As String
        <DataMember(Name:="BuildingValue", EmitDefaultValue:=False)> Private m_BuildingValue As String
        <DataMember(Name:="UnattachedDwellingsValue", EmitDefaultValue:=False)> Private m_UnattachedDwellingsValue As String
        <DataMember(Name:="ContentValue", EmitDefaultValue:=False)> Private m_ContentValue As String
        <DataMember(Name:="LivingExpenseValue", EmitDefaultValue:=False)> Private m_LivingExpenseValue As String
        <DataMember(Name:="CoverageAOPDeductible", EmitDefaultValue:=False)> Private m_CoverageAOPDeductible As String
        <DataMember(Name:="CoverageHurricaneDeductible", EmitDefaultValue:=False)> Private m_CoverageHurricaneDeductible As String
        <DataMember(Name:="ManualClueSubmission", EmitDefaultValue:=False)> Private m_ManualClueSubmission As Boolean
        ''' <summary>
        ''' Only serialized when the field has been assigned or read through the property, since the
        ''' getter creates the list lazily.
        ''' </summary>
        <DataMember(Name:="SelectedRiskAddresses", EmitDefaultValue:=False)> Private m_SelectedRiskAddresses As InsCollection(Of SelectedRiskAddressType)
        ''' <summary>
        ''' The True initializer only runs when the object is built with New. The serializer creates
        ''' data contract objects without running field initializers, and because False is the
        ''' default it is never written, so a request deserialized without this element reads False.
        ''' A caller wanting True must set it explicitly, and True is then written.
        ''' </summary>
        <DataMember(Name:="SaveRequest", EmitDefaultValue:=False)> Private m_SaveRequest As Boolean = True
#End Region

#Region "Public Members"

        ''' <summary>
        ''' Plain pass-through properties below store and return the field as given, with no checks;
        ''' the rules that matter are the serialization ones on the fields above.
        ''' </summary>
        Public Property InterfaceTypeId() As Integer
            Get
                Return m_InterfaceTypeId
            End Get
            Set(ByVal value As Integer)
                m_InterfaceTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' On first read an empty Location is created and kept. That instance is no longer Nothing,
        ''' so even an untouched read makes it serialize as an empty element instead of being
        ''' omitted.
        ''' </summary>
        Public Property Location() As Objects.Policy.Location
            Get
                If m_Location Is Nothing Then m_Location = New Objects.Policy.Location()
                Return m_Location
            End Get
            Set(ByVal value As Objects.Policy.Location)
                m_Location = value
            End Set
        End Property

        ''' <summary>
        ''' Returns Nothing until assigned, so callers must check before reading members of the
        ''' image.
        ''' </summary>
        Public Property PolicyImage() As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property ForceNewToken() As Boolean
            Get
                Return m_ForceNewToken
            End Get
            Set(ByVal value As Boolean)
                m_ForceNewToken = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as the RouteType value itself; its default value is omitted from the message.
        ''' </summary>
        Public Property RouteType() As RouteType
            Get
                Return m_RouteType
            End Get
            Set(ByVal value As RouteType)
                m_RouteType = value
            End Set
        End Property

        Public Property LocationNum() As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Integer)
                m_LocationNum = value
            End Set
        End Property

        Public Property LocationAddressLatitude() As String
            Get
                Return m_LocationAddressLatitude
            End Get
            Set(ByVal value As String)
                m_LocationAddressLatitude = value
            End Set
        End Property

        Public Property LocationAddressLongitude() As String
            Get
                Return m_LocationAddressLongitude
            End Get
            Set(ByVal value As String)
                m_LocationAddressLongitude = value
            End Set
        End Property

        Public Property LocationStreetAddress() As String
            Get
                Return m_LocationStreetAddress
            End Get
            Set(ByVal value As String)
                m_LocationStreetAddress = value
            End Set
        End Property

        Public Property LocationCity() As String
            Get
                Return m_LocationCity
            End Get
            Set(ByVal value As String)
                m_LocationCity = value
            End Set
        End Property

        Public Property LocationStateName() As String
            Get
                Return m_LocationStateName
            End Get
            Set(ByVal value As String)
                m_LocationStateName = value
            End Set
        End Property

        Public Property LocationZip() As String
            Get
                Return m_LocationZip
            End Get
            Set(ByVal value As String)
                m_LocationZip = value
            End Set
        End Property

        Public Property LocationElevation() As String
            Get
                Return m_LocationElevation
            End Get
            Set(ByVal value As String)
                m_LocationElevation = value
            End Set
        End Property

        Public Property LocationCounty() As String
            Get
                Return m_LocationCounty
            End Get
            Set(ByVal value As String)
                m_LocationCounty = value
            End Set
        End Property

        Public Property LocationCountry() As String
            Get
                Return m_LocationCountry
            End Get
            Set(ByVal value As String)
                m_LocationCountry = value
            End Set
        End Property

        Public Property CoverageADwellingLimit() As String
            Get
                Return m_CoverageADwellingLimit
            End Get
            Set(ByVal value As String)
                m_CoverageADwellingLimit = value
            End Set
        End Property

        Public Property CoverageBOtherStructuresLimit() As String
            Get
                Return m_CoverageBOtherStructuresLimit
            End Get
            Set(ByVal value As String)
                m_CoverageBOtherStructuresLimit = value
            End Set
        End Property

        Public Property CoverageCPersonalPropertyLimit() As String
            Get
                Return m_CoverageCPersonalPropertyLimit
            End Get
            Set(ByVal value As String)
                m_CoverageCPersonalPropertyLimit = value
            End Set
        End Property

        Public Property CoverageDLossOfUseLimit() As String
            Get
                Return m_CoverageDLossOfUseLimit
            End Get
            Set(ByVal value As String)
                m_CoverageDLossOfUseLimit = value
            End Set
        End Property

        ''' <summary>
        ''' No range is enforced; whatever Double is assigned is sent, and 0.0 is dropped from the
        ''' message.
        ''' </summary>
        Public Property OrdinanceFactor() As Double
            Get
                Return m_OrdinanceFactor
            End Get
            Set(ByVal value As Double)
                m_OrdinanceFactor = value
            End Set
        End Property

        Public Property OccupancyCode() As String
            Get
                Return m_OccupancyCode
            End Get
            Set(ByVal value As String)
                m_OccupancyCode = value
            End Set
        End Property

        Public Property BuildingValue() As String
            Get
                Return m_BuildingValue
            End Get
            Set(ByVal value As String)
                m_BuildingValue = value
            End Set
        End Property

        Public Property UnattachedDwellingsValue() As String
            Get
                Return m_UnattachedDwellingsValue
            End Get
            Set(ByVal value As String)
                m_UnattachedDwellingsValue = value
            End Set
        End Property

        Public Property ContentValue() As String
            Get
                Return m_ContentValue
            End Get
            Set(ByVal value As String)
                m_ContentValue = value
            End Set
        End Property

        Public Property LivingExpenseValue() As String
            Get
                Return m_LivingExpenseValue
            End Get
            Set(ByVal value As String)
                m_LivingExpenseValue = value
            End Set
        End Property

        Public Property CoverageAOPDeductible() As String
            Get
                Return m_CoverageAOPDeductible
            End Get
            Set(ByVal value As String)
                m_CoverageAOPDeductible = value
            End Set
        End Property

        Public Property CoverageHurricaneDeductible() As String
            Get
                Return m_CoverageHurricaneDeductible
            End Get
            Set(ByVal value As String)
                m_CoverageHurricaneDeductible = value
            End Set
        End Property

        Public Property ManualClueSubmission() As Boolean
            Get
                Return m_ManualClueSubmission
            End Get
            Set(ByVal value As Boolean)
                m_ManualClueSubmission = value
            End Set
        End Property

        ''' <summary>
        ''' Lazily creates the collection so items can be added straight away, for example
        ''' SelectedRiskAddresses.Add(...) on a fresh request. The created collection is then
        ''' serialized even if it stays empty.
        ''' </summary>
        Public Property SelectedRiskAddresses() As InsCollection(Of SelectedRiskAddressType)
            Get
                If m_SelectedRiskAddresses Is Nothing Then m_SelectedRiskAddresses = New InsCollection(Of SelectedRiskAddressType)
                Return m_SelectedRiskAddresses
            End Get
            Set(ByVal value As InsCollection(Of SelectedRiskAddressType))
                m_SelectedRiskAddresses = value
            End Set
        End Property

        ''' <summary>
        ''' Reads True on a request built with New and False on one deserialized from a message
        ''' lacking the element.
        ''' </summary>
        Public Property SaveRequest() As Boolean
            Get
                Return m_SaveRequest
            End Get
            Set(ByVal value As Boolean)
                m_SaveRequest = value
            End Set
        End Property

#End Region
    End Class

#End Region

#Region "Response"

    ''' <summary>
    ''' Response payload; Address and PropertyRiskInfoTransmission are registered as known types so
    ''' they can be read back where a base type is declared.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Address))> _
    <KnownType(GetType(PropertyRiskInfoTransmission))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Member Variables "

        ''' <summary>
        ''' Holds every returned risk transmission; the single Transmission member below is a
        ''' separate field and is not kept in step with this collection.
        ''' </summary>
        <DataMember(Name:="PropertyRiskInfoTransmissions", EmitDefaultValue:=False)> Private m_PropertyRiskInfoTransmissions As InsCollection(Of Objects.ThirdParty.PropertyRiskInfoTransmission)
        ''' <summary>
        ''' Not lazily created here, unlike the request's Location, so a response without a location
        ''' returns Nothing.
        ''' </summary>
        <DataMember(Name:="Location", EmitDefaultValue:=False)> Private m_Location As Global.Diamond.Common.Objects.Policy.Location
        <DataMember(Name:="Transmission", EmitDefaultValue:=False)> Private m_Transmission As PropertyRiskInfoTransmission
        ''' <summary>
        ''' False is omitted, so a receiver reading an absent element gets False.
        ''' </summary>
        <DataMember(Name:="ServiceFailure", EmitDefaultValue:=False)> Private m_ServiceFailure As Boolean
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Global.Diamond.Common.Objects.Policy.Image
        ''' <summary>
        ''' Created on first read by the getter, like PropertyRiskInfoTransmissions.
        ''' </summary>
        <DataMember(Name:="LossHistory", EmitDefaultValue:=False)> Private m_LossHistory As InsCollection(Of LossHistory)
#End Region 'Member Variables

#Region " Public Members "

        ''' <summary>
        ''' Reading always yields a collection: on first access an empty one is created and kept in
        ''' the field.
        ''' </summary>
        Public Property PropertyRiskInfoTransmissions() As InsCollection(Of Objects.ThirdParty.PropertyRiskInfoTransmission)
            Get
                If m_PropertyRiskInfoTransmissions Is Nothing Then m_PropertyRiskInfoTransmissions = New InsCollection(Of Objects.ThirdParty.PropertyRiskInfoTransmission)
                Return m_PropertyRiskInfoTransmissions
            End Get
            Set(ByVal value As InsCollection(Of Objects.ThirdParty.PropertyRiskInfoTransmission))
                ' Assignment is routed through the inherited SetFieldValue with the member name
                ' and False, rather than storing the field directly as the other setters do, so
                ' whatever that helper does on assignment applies here.
                SetFieldValue(m_PropertyRiskInfoTransmissions, value, "PropertyRiskInfoTransmissions", False)
            End Set
        End Property

        ''' <summary>
        ''' Direct pass-through; may return Nothing.
        ''' </summary>
        Public Property Location() As Global.Diamond.Common.Objects.Policy.Location
            Get
                Return m_Location
            End Get
            Set(ByVal value As Global.Diamond.Common.Objects.Policy.Location)
                m_Location = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of PropertyRiskInfoTransmissions; setting one does not change the other.
        ''' </summary>
        Public Property Transmission() As PropertyRiskInfoTransmission
            Get
                Return m_Transmission
            End Get
            Set(ByVal value As PropertyRiskInfoTransmission)
                m_Transmission = value
            End Set
        End Property

        Public Property ServiceFailure() As Boolean
            Get
                Return m_ServiceFailure
            End Get
            Set(ByVal value As Boolean)
                m_ServiceFailure = value
            End Set
        End Property

        Public Property PolicyImage() As Global.Diamond.Common.Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Global.Diamond.Common.Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        ''' <summary>
        ''' Same lazy-create pattern as PropertyRiskInfoTransmissions: the first read stores an
        ''' empty collection.
        ''' </summary>
        Public Property LossHistory() As InsCollection(Of LossHistory)
            Get
                If m_LossHistory Is Nothing Then m_LossHistory = New InsCollection(Of LossHistory)
                Return m_LossHistory
            End Get
            Set(ByVal value As InsCollection(Of LossHistory))
                ' Like the transmissions setter, assignment goes through the inherited
                ' SetFieldValue instead of a direct field write.
                SetFieldValue(m_LossHistory, value, "LossHistory", False)
            End Set
        End Property

#End Region 'Public Members

#Region " Methods "

        ''' <summary>
        ''' The serializer calls these hooks before and after writing and after reading a
        ''' ResponseData; they do nothing, so code added here runs on every response that is
        ''' serialized or deserialized.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region 'Methods

    End Class

#End Region

#Region " Request "

    ' Call the RequestBase which is using generic class to implement the common properties of each request.
    ' Specify the WrapperName so that all Xml messages will be wrapped with the specified WrapperName.
    <System.ServiceModel.MessageContract(WrapperName:="OrderPropertyRiskInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

#End Region '' Request 

#Region " Response "

    ' Call the ResponseBase which is using generic class to implement the common properties of each response.
    ' Specify the WrapperName so that all Xml messages will be wrapped with the specified WrapperName.
    <System.ServiceModel.MessageContract(WrapperName:="OrderPropertyRiskInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region '' Response

#Region "Address Type"

    ''' <summary>
    ''' Item type of RequestData.SelectedRiskAddresses, holding two integer ids for one chosen
    ''' address.
    ''' </summary>
    Public Class SelectedRiskAddressType
        Inherits InsObject

#Region "Private Members"
        ''' <summary>
        ''' Both ids use EmitDefaultValue False, so an id of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> Private m_UnitNum As Integer
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Private m_NameAddressSourceId As Integer
#End Region

#Region " Public Members "
        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                m_UnitNum = value
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                m_NameAddressSourceId = value
            End Set
        End Property
#End Region

    End Class

#End Region

End Namespace
