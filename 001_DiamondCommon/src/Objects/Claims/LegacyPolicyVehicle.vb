' Describes a vehicle on a policy: its number, year, make, model, VIN, color and additional
' interests. It also holds external rating and body-style identifiers, license details, vehicle
' type and use ids, and an enabled flag. The first group, from VehicleNum to AdditionalInterests,
' is always serialized. Each member from ExternalPreviousLossIndicator onward uses
' EmitDefaultValue False and is left out when it holds its type default. Only AdditionalInterests
' is created on first read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Objects.Claims
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="LegacyPolicyVehicle")>
    Public Class LegacyPolicyVehicle
        ''' <summary>
        ''' The Vehicle Number being referenced
        ''' </summary>
        <DataMember(Name:="VehicleNum")>
        Protected m_VehicleNum As Integer
        ''' <summary>
        ''' VehicleNum has no EmitDefaultValue setting, so 0 is written like any other value.
        ''' </summary>
        Public Property VehicleNum() As Integer
            Get
                Return m_VehicleNum
            End Get
            Set(ByVal value As Integer)
                m_VehicleNum = value
            End Set
        End Property

        ''' <summary>
        ''' The year the vehicle was made
        ''' </summary>
        <DataMember(Name:="Year")>
        Protected m_Year As Integer
        ''' <summary>
        ''' Year is a plain Integer with no range check. An unset year is 0 and is still written.
        ''' </summary>
        Public Property Year() As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                m_Year = value
            End Set
        End Property

        ''' <summary>
        ''' The make of the vehicle
        ''' </summary>
        <DataMember(Name:="Make")>
        Protected m_Make As String = String.Empty
        ''' <summary>
        ''' Make starts as String.Empty for instances made with New. After deserialization of a
        ''' payload missing this member it reads back as Nothing, because initializers are skipped.
        ''' </summary>
        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                m_Make = value
            End Set
        End Property

        ''' <summary>
        ''' The model of the vehicle
        ''' </summary>
        <DataMember(Name:="Model")> _
        Protected m_Model As String = String.Empty
        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                m_Model = value
            End Set
        End Property

        ''' <summary>
        ''' The vehicles VIN number
        ''' </summary>
        <DataMember(Name:="VIN")>
        Protected m_VIN As String = String.Empty
        ''' <summary>
        ''' The VIN is stored exactly as given, with no length or character checks.
        ''' </summary>
        Public Property VIN() As String
            Get
                Return m_VIN
            End Get
            Set(ByVal value As String)
                m_VIN = value
            End Set
        End Property

        ''' <summary>
        ''' The color of the vehicle
        ''' </summary>
        <DataMember(Name:="Color")>
        Protected m_Color As String = String.Empty
        Public Property Color() As String
            Get
                Return m_Color
            End Get
            Set(ByVal value As String)
                m_Color = value
            End Set
        End Property

        ''' <summary>
        ''' Additional Interests on vehicle.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests")>
        Protected m_AdditionalInterests As List(Of LegacyAdditionalInterest)
        ''' <summary>
        ''' Returned by reference, so interests added through the result stay on this vehicle. After
        ''' a Nothing is set here, the next read replaces it with a new empty list.
        ''' </summary>
        Public Property AdditionalInterests() As List(Of LegacyAdditionalInterest)
            Get
                If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New List(Of LegacyAdditionalInterest)
                Return m_AdditionalInterests
            End Get
            Set(ByVal value As List(Of LegacyAdditionalInterest))
                m_AdditionalInterests = value
            End Set
        End Property

        ''' <summary>
        ''' A False flag is omitted from the payload and deserializes back to False, so only True is
        ''' actually transmitted.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ExternalPreviousLossIndicator")>
        Protected m_ExternalPreviousLossIndicator As Boolean
        Public Property ExternalPreviousLossIndicator() As Boolean
            Get
                Return m_ExternalPreviousLossIndicator
            End Get
            Set(ByVal value As Boolean)
                m_ExternalPreviousLossIndicator = value
            End Set
        End Property

        ''' <summary>
        ''' These external strings have no initializer, so they stay Nothing until set and are
        ''' omitted while Nothing. An explicitly set String.Empty is not the default, so it would be
        ''' written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ExternalRateAttribute")>
        Protected m_ExternalRateAttribute As String
        Public Property ExternalRateAttribute() As String
            Get
                Return m_ExternalRateAttribute
            End Get
            Set(ByVal value As String)
                m_ExternalRateAttribute = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="ExternalUnitIdentifier")>
        Protected m_ExternalUnitIdentifier As String
        Public Property ExternalUnitIdentifier() As String
            Get
                Return m_ExternalUnitIdentifier
            End Get
            Set(ByVal value As String)
                m_ExternalUnitIdentifier = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="ExternalVehicleBodyStyleDescription")>
        Protected m_ExternalVehicleBodyStyleDescription As String
        Public Property ExternalVehicleBodyStyleDescription() As String
            Get
                Return m_ExternalVehicleBodyStyleDescription
            End Get
            Set(ByVal value As String)
                m_ExternalVehicleBodyStyleDescription = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="ExternalVehicleBodyTypeIdentifier")>
        Protected m_ExternalVehicleBodyTypeIdentifier As String
        Public Property ExternalVehicleBodyTypeIdentifier() As String
            Get
                Return m_ExternalVehicleBodyTypeIdentifier
            End Get
            Set(ByVal value As String)
                m_ExternalVehicleBodyTypeIdentifier = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="License")>
        Protected m_License As String
        Public Property License() As String
            Get
                Return m_License
            End Get
            Set(ByVal value As String)
                m_License = value
            End Set
        End Property

        ''' <summary>
        ''' LicenseStateId is typed as the State enum. Its 0 value counts as the default and is
        ''' omitted, so an unset state does not appear in the payload.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LicenseStateId")>
        Protected m_LicenseStateId As State
        Public Property LicenseStateId() As State
            Get
                Return m_LicenseStateId
            End Get
            Set(ByVal value As State)
                m_LicenseStateId = value
            End Set
        End Property

        ''' <summary>
        ''' Type and use ids of 0 are likewise left out, and a reader gets 0 back for an absent
        ''' member.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="VehicleTypeId")>
        Protected m_VehicleTypeId As Integer
        Public Property VehicleTypeId() As Integer
            Get
                Return m_VehicleTypeId
            End Get
            Set(ByVal value As Integer)
                m_VehicleTypeId = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="VehicleUseTypeId")>
        Protected m_VehicleUseTypeId As Integer
        Public Property VehicleUseTypeId() As Integer
            Get
                Return m_VehicleUseTypeId
            End Get
            Set(ByVal value As Integer)
                m_VehicleUseTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Enabled is False for new instances, and also after deserialization when the member is
        ''' missing, since the field keeps its default. The payload therefore mentions only enabled
        ''' vehicles.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Enabled")>
        Protected m_Enabled As Boolean
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                m_Enabled = value
            End Set
        End Property

    End Class
End Namespace
