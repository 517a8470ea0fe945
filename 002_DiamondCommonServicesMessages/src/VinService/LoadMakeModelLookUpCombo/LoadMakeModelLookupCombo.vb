' Defines the messages for loading make and model lookup lists. The request narrows a lookup by
' lookup type, company, LobId, combo type, year, make, model, doors, fuel, drive type, body type,
' cylinders, policy and image numbers, vehicle number and version. The response returns a
' collection of LoadMakeModelLookUpCombo items, each an id, description and code. Unset numeric
' and string criteria are left out of the message, while the lookup type is always sent. Each item
' turns a blank Description into Nothing before writing and back into String.Empty after writing
' and after reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.VehicleInfoLookupType
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy

Namespace VinService.LoadMakeModelLookUpCombo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue True makes this the only member of this request that is always written,
        ''' even when it holds the enum's zero value. The initializer gives new requests Generic
        ''' unless a caller sets another type.
        ''' </summary>
        <DataMember(Name:="VehicleInfoLookupTypeId", EmitDefaultValue:=True)>
        Private m_VehicleInfoLookupTypeId As VehicleInfoLookupType = VehicleInfoLookupType.Generic

        ''' <summary>
        ''' Protected, unlike most fields here, so derived request types can set it directly; 0 is
        ''' not written.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

        ''' <summary>
        ''' Integer criteria such as ComboType, Year, Doors, DriveType, BodyTypeId and Cylinders are
        ''' dropped from the message when 0, so 0 and not given arrive the same way. Example: Year 0
        ''' sends no Year element and the receiver reads 0.
        ''' </summary>
        <DataMember(Name:="ComboType", EmitDefaultValue:=False)>
        Private m_ComboType As Integer

        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Private m_Year As Integer

        ''' <summary>
        ''' Make, Model and FuelType have no blank-string handling: Nothing is omitted, but an empty
        ''' or whitespace string is written as is.
        ''' </summary>
        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        Private m_Make As String

        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Private m_Model As String

        <DataMember(Name:="Doors", EmitDefaultValue:=False)>
        Private m_Doors As Integer

        <DataMember(Name:="FuelType", EmitDefaultValue:=False)>
        Private m_FuelType As String

        <DataMember(Name:="DriveType", EmitDefaultValue:=False)>
        Private m_DriveType As Integer

        <DataMember(Name:="BodyTypeId", EmitDefaultValue:=False)>
        Private m_BodyTypeId As Integer

        <DataMember(Name:="Cylinders", EmitDefaultValue:=False)>
        Private m_Cylinders As Integer

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' Vehicle Number
        ''' </summary>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
        Private m_VehicleNum As IdValue

        ''' <summary>
        ''' Version Id
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        Public Property VehicleInfoLookupTypeId() As VehicleInfoLookupType
            Get
                Return m_VehicleInfoLookupTypeId
            End Get
            Set(ByVal value As VehicleInfoLookupType)
                m_VehicleInfoLookupTypeId = value
            End Set
        End Property


        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        Public Property ComboType() As Integer
            Get
                Return m_ComboType
            End Get
            Set(ByVal value As Integer)
                m_ComboType = value
            End Set
        End Property

        Public Property Year() As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                m_Year = value
            End Set
        End Property

        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                m_Make = value
            End Set
        End Property

        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                m_Model = value
            End Set
        End Property

        Public Property Doors() As Integer
            Get
                Return m_Doors
            End Get
            Set(ByVal value As Integer)
                m_Doors = value
            End Set
        End Property

        Public Property FuelType() As String
            Get
                Return m_FuelType
            End Get
            Set(ByVal value As String)
                m_FuelType = value
            End Set
        End Property

        Public Property DriveType() As Integer
            Get
                Return m_DriveType
            End Get
            Set(ByVal value As Integer)
                m_DriveType = value
            End Set
        End Property

        Public Property BodyTypeId() As Integer
            Get
                Return m_BodyTypeId
            End Get
            Set(ByVal value As Integer)
                m_BodyTypeId = value
            End Set
        End Property

        Public Property Cylinders() As Integer
            Get
                Return m_Cylinders
            End Get
            Set(ByVal value As Integer)
                m_Cylinders = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property

        ''' <summary>
        ''' Creates an empty IdValue on first read so callers can set its parts without a null
        ''' check. Because EmitDefaultValue False only omits Nothing, reading VehicleNum even once
        ''' makes an IdValue element appear in the message.
        ''' </summary>
        Public Property VehicleNum() As IdValue
            Get
                If m_VehicleNum Is Nothing Then
                    m_VehicleNum = New IdValue
                End If
                Return m_VehicleNum
            End Get
            Set(ByVal value As IdValue)
                m_VehicleNum = value
            End Set
        End Property

        ''' <summary>
        ''' Get or set version id
        ''' </summary>
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The KnownType entries let the serializer accept ModelISOMake and LoadMakeModelLookUpCombo
    ''' instances in the payload where a base type is declared.
    ''' </summary>
    <DataContract(), KnownType(GetType(ModelISOMake)), KnownType(GetType(LoadMakeModelLookUpCombo))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Items", EmitDefaultValue:=False)>
        Private m_Items As InsCollection(Of LoadMakeModelLookUpCombo)

        ''' <summary>
        ''' Lazily created: reading it on a fresh response yields an empty collection, which is then
        ''' written as an empty Items element.
        ''' </summary>
        Public ReadOnly Property Items() As InsCollection(Of LoadMakeModelLookUpCombo)
            Get
                If m_Items Is Nothing Then
                    m_Items = New InsCollection(Of LoadMakeModelLookUpCombo)()
                End If
                Return m_Items
            End Get
        End Property

        ''' <summary>
        ''' Empty serialization hooks; the serializer calls them but they change nothing.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadMakeModelLookUpCombo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadMakeModelLookUpCombo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

    ''' <summary>
    ''' Only Description gets blank-string handling. Code and Id are sent as set, with Nothing or 0
    ''' omitted.
    ''' </summary>
    <Serializable()>
    Public Class LoadMakeModelLookUpCombo
        Inherits InsObject

        <DataField("id", True)>
        <DataMember(Name:="Id", EmitDefaultValue:=False)>
        Private m_Id As Integer

        <DataField("dscr", True)>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String

        <DataMember(Name:="Code", EmitDefaultValue:=False)>
        Private m_Code As String

        Public Property Id() As Integer
            Get
                Return m_Id
            End Get
            Set(ByVal value As Integer)
                m_Id = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        ''' <summary>
        ''' Before writing, a Description that is Nothing, empty or whitespace becomes Nothing so it
        ''' is left out. Example: a Description of one space is not written at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing so Description is not Nothing once the item has been
        ''' serialized. A whitespace description comes back as an empty string, not as its original
        ''' spaces.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' An item read without a Description element gets String.Empty, so callers can use it
        ''' without a null check.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

    End Class

End Namespace
