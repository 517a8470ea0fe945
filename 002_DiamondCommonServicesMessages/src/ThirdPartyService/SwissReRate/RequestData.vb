' Carries a policy reference and one location's address and coordinates for the SwissReRate call.
' Every field is a DataMember with EmitDefaultValue off, so zeros and Nothing strings are left out
' of the message and read back as the same defaults. Unlike the request classes with callbacks,
' this one has none. String fields stay Nothing when their elements are absent, and an empty
' string is sent as written.
Imports System.Xml.Serialization
Imports Diamond.Common.Enums.Interface
Imports Diamond.Common.Enums.Web
Imports System.Runtime.Serialization

Namespace ThirdPartyService.SwissReRate
    ''' <summary>
    ''' These KnownType entries admit a Location, a PropertyRiskInfoTransmission and a RouteType to
    ''' the serializer, although the fields declared here are only Integer, Double and String.
    ''' </summary>
    <DataContract>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Location))>
    <KnownType(GetType(Diamond.Common.Objects.ThirdParty.PropertyRiskInfoTransmission))>
    <KnownType(GetType(Diamond.Common.Enums.Web.RouteType))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Held as a plain Integer rather than an interface-type enum, so any number is accepted. A
        ''' value of 0 is omitted.
        ''' </summary>
        <DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)>
        Private m_InterfaceTypeId As Integer
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        ''' <summary>
        ''' Like the other Integer members, a VersionId of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        ''' <summary>
        ''' A coordinate of exactly 0.0 is the default and is not written. A location on the equator
        ''' or prime meridian therefore reads back the same as one with no coordinates.
        ''' </summary>
        <DataMember(Name:="LocationAddressLatitude", EmitDefaultValue:=False)>
        Private m_LocationAddressLatitude As Double
        <DataMember(Name:="LocationAddressLongitude", EmitDefaultValue:=False)>
        Private m_LocationAddressLongitude As Double
        ''' <summary>
        ''' String members are omitted only when Nothing. An empty string is written and read back
        ''' as an empty string.
        ''' </summary>
        <DataMember(Name:="LocationStreetAddress", EmitDefaultValue:=False)>
        Private m_LocationStreetAddress As String
        <DataMember(Name:="LocationStateName", EmitDefaultValue:=False)>
        Private m_LocationStateName As String
        <DataMember(Name:="LocationZip", EmitDefaultValue:=False)>
        Private m_LocationZip As String
        <DataMember(Name:="LocationCounty", EmitDefaultValue:=False)>
        Private m_LocationCounty As String
        <DataMember(Name:="LocationCountry", EmitDefaultValue:=False)>
        Private m_LocationCountry As String

        ''' <summary>
        ''' Properties are implicitly Public and only store the field, with no range or format
        ''' checks.
        ''' </summary>
        Property InterfaceTypeId As Integer
            Get
                Return m_InterfaceTypeId
            End Get
            Set(value As Integer)
                m_InterfaceTypeId = value
            End Set
        End Property

        Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        ''' <summary>
        ''' No range check is made, so a latitude outside -90 to 90 passes through unchanged.
        ''' </summary>
        Property LocationAddressLatitude As Double
            Get
                Return m_LocationAddressLatitude
            End Get
            Set(value As Double)
                m_LocationAddressLatitude = value
            End Set
        End Property

        ''' <summary>
        ''' No range check is made, so a longitude outside -180 to 180 passes through unchanged.
        ''' </summary>
        Property LocationAddressLongitude As Double
            Get
                Return m_LocationAddressLongitude
            End Get
            Set(value As Double)
                m_LocationAddressLongitude = value
            End Set
        End Property

        Property LocationStreetAddress As String
            Get
                Return m_LocationStreetAddress
            End Get
            Set(value As String)
                m_LocationStreetAddress = value
            End Set
        End Property

        Property LocationStateName As String
            Get
                Return m_LocationStateName
            End Get
            Set(value As String)
                m_LocationStateName = value
            End Set
        End Property

        ''' <summary>
        ''' Stored as text, so leading zeros in a code such as 01234 are kept.
        ''' </summary>
        Property LocationZip As String
            Get
                Return m_LocationZip
            End Get
            Set(value As String)
                m_LocationZip = value
            End Set
        End Property

        Property LocationCounty As String
            Get
                Return m_LocationCounty
            End Get
            Set(value As String)
                m_LocationCounty = value
            End Set
        End Property

        Property LocationCountry As String
            Get
                Return m_LocationCountry
            End Get
            Set(value As String)
                m_LocationCountry = value
            End Set
        End Property

    End Class
End Namespace
