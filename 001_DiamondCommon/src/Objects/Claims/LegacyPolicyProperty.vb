' Describes an insured property location: its location number, address, additional interests,
' dwelling type id and a second Location address. Address and AdditionalInterests are created on
' first read. Location is returned as stored and may be Nothing.
Imports System.Runtime.Serialization

Namespace Objects.Claims
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="LegacyPolicyProperty")> _
    Public Class LegacyPolicyProperty
        ''' <summary>
        ''' With EmitDefaultValue False, a LocationNum of 0 is left out of the payload and reads
        ''' back as 0. As a result, 0 and absent cannot be told apart.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LocationNum")>
        Protected m_LocationNum As Integer
        Public Property LocationNum() As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Integer)
                m_LocationNum = value
            End Set
        End Property


        ''' <summary>
        ''' The address of the property
        ''' </summary>
        <DataMember(Name:="address")>
        Protected m_address As LegacyAddress
        ''' <summary>
        ''' The wire name is lowercase address, unlike the Address used by LegacyEntity. Data
        ''' contract names are case sensitive, so this spelling must be kept.
        ''' </summary>
        Public Property Address() As LegacyAddress
            Get
                If m_address Is Nothing Then m_address = New LegacyAddress
                Return m_address
            End Get
            Set(ByVal value As LegacyAddress)
                m_address = value
            End Set
        End Property

        ''' <summary>
        ''' Additional Interests on property.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests")>
        Protected m_AdditionalInterests As List(Of LegacyAdditionalInterest)
        Public Property AdditionalInterests() As List(Of LegacyAdditionalInterest)
            Get
                If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New List(Of LegacyAdditionalInterest)
                Return m_AdditionalInterests
            End Get
            Set(ByVal value As List(Of LegacyAdditionalInterest))
                m_AdditionalInterests = value
            End Set
        End Property


        <DataMember(EmitDefaultValue:=False, Name:="DwellingTypeId")>
        Protected m_DwellingTypeId As Integer
        Public Property DwellingTypeId() As Integer
            Get
                Return m_DwellingTypeId
            End Get
            Set(ByVal value As Integer)
                m_DwellingTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Location has no lazy creation, so callers must check it for Nothing. A Nothing value is
        ''' omitted from the payload because EmitDefaultValue is False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Location")>
        Protected m_Location As LegacyAddress
        Public Property Location() As LegacyAddress
            Get
                Return m_Location
            End Get
            Set(ByVal value As LegacyAddress)
                m_Location = value
            End Set
        End Property
    End Class
End Namespace
