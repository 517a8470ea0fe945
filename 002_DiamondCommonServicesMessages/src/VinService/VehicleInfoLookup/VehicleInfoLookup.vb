' Messages for a vehicle information lookup. RequestData carries the search criteria: lookup
' source, make/model lookup type, year, make, model and their codes, VIN parts, serial number,
' policy and vehicle identifiers, physical attributes, an effective date and a prior-year flag.
' ResponseData returns matching VehicleInfoLookupResults plus auxiliary lookup values. Most
' members are omitted when they hold their type's default, so zero, False and Nothing are not
' sent. RequestData's hooks keep eight string criteria from being sent as blanks and make them
' read as String.Empty, never Nothing, after the request is written or read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Vin
Imports Diamond.Common.Enums.VehicleInfoLookupType
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.VehicleInfoLookup

Namespace VinService.VehicleInfoLookup
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        'Members
		<DataMember(Name:="LookupSource", EmitDefaultValue:= True)> Private m_LookupSource As VehicleInfoLookupType = VehicleInfoLookupType.MidPoint
		''' <summary>
		''' Type is left out when it holds the enum's zero value, unlike LookupSource, which is
		''' always written.
		''' </summary>
		<DataMember(Name:="Type", EmitDefaultValue:= False)> Private m_Type As MakeModelLookupType
		''' <summary>
		''' Year and the integer criteria below are omitted when 0, and the receiver reads 0 when
		''' they are absent, so an explicit 0 and a missing value look the same.
		''' </summary>
		<DataMember(Name:="Year", EmitDefaultValue:= False)> Private m_Year As Integer
		<DataMember(Name:="Make", EmitDefaultValue:= False)> Private m_Make As String
		<DataMember(Name:="MakeCode", EmitDefaultValue:= False)> Private m_MakeCode As String
		<DataMember(Name:="Model", EmitDefaultValue:= False)> Private m_Model As String
		<DataMember(Name:="ModelCode", EmitDefaultValue:= False)> Private m_ModelCode As String
		<DataMember(Name:="Vin", EmitDefaultValue:= False)> Private m_Vin As String
		<DataMember(Name:="VinPrefix", EmitDefaultValue:= False)> Private m_VinPrefix As String
		<DataMember(Name:="VinModelPattern", EmitDefaultValue:= False)> Private m_VinModelPattern As String
        <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)> Private m_SerialNumber As String
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Private m_LobId As Integer
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        ''' <summary>
        ''' PolicyImageNum and VehicleNum are IdValue references and are omitted only when Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As IdValue
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> Private m_VehicleNum As IdValue
        <DataMember(Name:="BodyTypeId", EmitDefaultValue:=False)> Private m_BodyTypeId As Integer
        <DataMember(Name:="Doors", EmitDefaultValue:=False)> Private m_Doors As Integer
        <DataMember(Name:="FuelType", EmitDefaultValue:=False)> Private m_FuelType As String
        <DataMember(Name:="DriveTypeId", EmitDefaultValue:=False)> Private m_DriveTypeId As Integer
        ''' <summary>
        ''' The wire name is CylindersId, while the field and property are named Cylinders. Peers
        ''' match on the contract name, so renaming the property alone does not change the message.
        ''' </summary>
        <DataMember(Name:="CylindersId", EmitDefaultValue:=False)> Private m_Cylinders As Integer
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
        ''' <summary>
        ''' TEffDate is left out when Nothing, and no default instance is created for it.
        ''' </summary>
        <DataMember(Name:="TEffDate", EmitDefaultValue:=False)> Private m_TEffDate As InsDateTime
        <DataMember(Name:="PriorYearLookup", EmitDefaultValue:=False)> Private m_PriorYearLookup As Boolean

		''' <summary>
		''' The LookupSource member uses EmitDefaultValue True, so it is always written.
		''' Deserialization does not run the MidPoint initializer, so the receiver gets exactly the
		''' sender's value, even the enum's zero value.
		''' </summary>
		Public Property LookupSource() As VehicleInfoLookupType
			Get
				Return m_LookupSource
			End Get
			Set
				m_LookupSource = Value
			End Set
		End Property

		Public Property Type() As MakeModelLookupType
			Get
				Return m_Type
			End Get
			Set
				m_Type = Value
			End Set
		End Property

		Public Property Year() As Integer
			Get
				Return m_Year
			End Get
			Set
				m_Year = Value
			End Set
		End Property

		Public Property Make() As String
			Get
				Return m_Make
			End Get
			Set
				m_Make = Value
			End Set
		End Property

		Public Property MakeCode() As String
			Get
				Return m_MakeCode
			End Get
			Set
				m_MakeCode = Value
			End Set
		End Property

		Public Property Model() As String
			Get
				Return m_Model
			End Get
			Set
				m_Model = Value
			End Set
		End Property

		Public Property ModelCode() As String
			Get
				Return m_ModelCode
			End Get
			Set
				m_ModelCode = Value
			End Set
		End Property

		Public Property Vin() As String
			Get
				Return m_Vin
			End Get
			Set
				m_Vin = Value
			End Set
		End Property

		Public Property VinPrefix() As String
			Get
				Return m_VinPrefix
			End Get
			Set
				m_VinPrefix = Value
			End Set
		End Property

		Public Property VinModelPattern() As String
			Get
				Return m_VinModelPattern
			End Get
			Set
				m_VinModelPattern = Value
			End Set
		End Property

        Public Property SerialNumber() As String
            Get
                Return m_SerialNumber
            End Get
            Set
                m_SerialNumber = Value
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set
                m_CompanyId = Value
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set
                m_LobId = Value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set
                m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum() As IdValue
            Get
                Return m_PolicyImageNum
            End Get
            Set
                m_PolicyImageNum = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike PolicyImageNum, reading VehicleNum creates an empty IdValue when the field is
        ''' Nothing, so any read before sending makes the member written rather than omitted.
        ''' </summary>
        Public Property VehicleNum() As IdValue
            Get
                If m_VehicleNum Is Nothing Then m_VehicleNum = New IdValue
                Return m_VehicleNum
            End Get
            Set
                m_VehicleNum = Value
            End Set
        End Property

        Public Property BodyTypeId() As Integer
            Get
                Return m_BodyTypeId
            End Get
            Set
                m_BodyTypeId = Value
            End Set
        End Property

        Public Property Doors() As Integer
            Get
                Return m_Doors
            End Get
            Set
                m_Doors = Value
            End Set
        End Property

        ''' <summary>
        ''' FuelType is not handled by the hooks below, so it can be sent as whitespace and can be
        ''' Nothing after deserialization, unlike Make or Vin.
        ''' </summary>
        Public Property FuelType() As String
            Get
                Return m_FuelType
            End Get
            Set
                m_FuelType = Value
            End Set
        End Property

        Public Property DriveTypeId() As Integer
            Get
                Return m_DriveTypeId
            End Get
            Set
                m_DriveTypeId = Value
            End Set
        End Property

        Public Property Cylinders() As Integer
            Get
                Return m_Cylinders
            End Get
            Set
                m_Cylinders = Value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set
                m_VersionId = Value
            End Set
        End Property

		Public Property TEffDate() As InsDateTime
			Get
				Return m_TEffDate
			End Get
			Set
				m_TEffDate = Value
			End Set
		End Property

        Public Property PriorYearLookup() As Boolean
            Get
                Return m_PriorYearLookup
            End Get
            Set
                m_PriorYearLookup = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the request is written. Each of the eight criteria strings that is
        ''' Nothing, empty or whitespace is set to Nothing, so EmitDefaultValue False leaves its
        ''' element out; for example, Vin = "   " produces no Vin element at all.
        ''' </summary>
        <OnSerializing> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Make) Then
                m_Make = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Model) Then
                m_Model = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Vin) Then
                m_Vin = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_SerialNumber) Then
                m_SerialNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_MakeCode) Then
                m_MakeCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ModelCode) Then
                m_ModelCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_VinPrefix) Then
                m_VinPrefix = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_VinModelPattern) Then
                m_VinModelPattern = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns each Nothing back into String.Empty, so the caller's
        ''' request never holds Nothing in these eight fields; a Vin that was "   " is now "" rather
        ''' than its original spaces.
        ''' </summary>
        <OnSerialized> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
            If m_Vin Is Nothing Then
                m_Vin = String.Empty
            End If
            If m_SerialNumber Is Nothing Then
                m_SerialNumber = String.Empty
            End If
            If m_MakeCode Is Nothing Then
                m_MakeCode = String.Empty
            End If
            If m_ModelCode Is Nothing Then
                m_ModelCode = String.Empty
            End If
            If m_VinPrefix Is Nothing Then
                m_VinPrefix = String.Empty
            End If
            If m_VinModelPattern Is Nothing Then
                m_VinModelPattern = String.Empty
            End If
        End Sub

        <OnDeserialized> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Runs on the receiving side after reading. Omitted elements come in as Nothing
            ' because no constructor runs, and each of the eight strings is replaced with
            ' String.Empty.
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
            If m_Vin Is Nothing Then
                m_Vin = String.Empty
            End If
            If m_SerialNumber Is Nothing Then
                m_SerialNumber = String.Empty
            End If
            If m_MakeCode Is Nothing Then
                m_MakeCode = String.Empty
            End If
            If m_ModelCode Is Nothing Then
                m_ModelCode = String.Empty
            End If
            If m_VinPrefix Is Nothing Then
                m_VinPrefix = String.Empty
            End If
            If m_VinModelPattern Is Nothing Then
                m_VinModelPattern = String.Empty
            End If
        End Sub
    End Class

    <DataContract()> _
    <KnownType(GetType(VehicleInfoLookupResults))>
    Public Class ResponseData
        Inherits ResponseDataBase

        'Members
        <DataMember(Name:="VehicleInfoLookupResults", EmitDefaultValue:=False)> Private m_VehicleInfoLookupResults As InsCollection(Of VehicleInfoLookupResults)
        ''' <summary>
        ''' The auxiliary values are each omitted when 0 or Nothing. AuxMake and AuxModel have no
        ''' normalizing hooks, so a receiver can read them as Nothing.
        ''' </summary>
        <DataMember(Name:="AuxLookupId", EmitDefaultValue:=False)> Private m_AuxLookupId As Integer
        <DataMember(Name:="AuxLookupTypeId", EmitDefaultValue:=False)> Private m_AuxLookupTypeId As Integer
        <DataMember(Name:="AuxYear", EmitDefaultValue:=False)> Private m_AuxYear As Integer
        <DataMember(Name:="AuxMake", EmitDefaultValue:=False)> Private m_AuxMake As String
        <DataMember(Name:="AuxModel", EmitDefaultValue:=False)> Private m_AuxModel As String

		''' <summary>
		''' Creates the collection on first read, so readers get an empty collection rather than
		''' Nothing when no results were sent. The field stays Nothing until then, and a Nothing
		''' field is omitted from the message.
		''' </summary>
		Public Property VehicleInfoLookupResults() As InsCollection(Of VehicleInfoLookupResults)
			Get
				If m_VehicleInfoLookupResults Is Nothing Then
					m_VehicleInfoLookupResults = New InsCollection(Of VehicleInfoLookupResults)
				End If
				Return m_VehicleInfoLookupResults
			End Get
			Set
				m_VehicleInfoLookupResults = Value
			End Set
		End Property

        Public Property AuxLookupId() As Integer
            Get
                Return m_AuxLookupId
            End Get
            Set
                m_AuxLookupId = Value
            End Set
        End Property

        Public Property AuxLookupTypeId() As Integer
            Get
                Return m_AuxLookupTypeId
            End Get
            Set
                m_AuxLookupTypeId = Value
            End Set
        End Property

        Public Property AuxYear() As Integer
            Get
                Return m_AuxYear
            End Get
            Set
                m_AuxYear = Value
            End Set
        End Property

        Public Property AuxMake() As String
            Get
                Return m_AuxMake
            End Get
            Set
                m_AuxMake = Value
            End Set
        End Property

        Public Property AuxModel() As String
            Get
                Return m_AuxModel
            End Get
            Set
                m_AuxModel = Value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    ''' <summary>
    ''' WrapperName sets the name of the element wrapping the message body, so changing it changes
    ''' the message format that peers must match.
    ''' </summary>
    <MessageContract(WrapperName:="VehicleInfoLookup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="VehicleInfoLookup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
