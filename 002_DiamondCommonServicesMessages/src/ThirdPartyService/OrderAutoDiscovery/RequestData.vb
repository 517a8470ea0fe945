' Parameters for ordering auto discovery: the interface type, the policy image itself with its
' policy id, image number and version id, a system-generated flag, and an optional list of driver
' numbers. Each member is written only when it differs from its type's default, so zero ids, False
' flags and a Nothing image or list are absent on the wire. No serialization hooks run here.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Enums.ThirdParty
Imports Diamond.Common.Enums.Interface

Namespace ThirdPartyService.OrderAutoDiscovery

    <DataContract()>
    <KnownType(GetType(Policy.Image))>
    <KnownType(GetType(Enums.Interface.InterfaceType))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)>
        Private m_InterfaceTypeId As Enums.Interface.InterfaceType
        Public Property InterfaceTypeId() As Enums.Interface.InterfaceType
            Get
                Return m_InterfaceTypeId
            End Get
            Set(ByVal value As Enums.Interface.InterfaceType)
                m_InterfaceTypeId = value
            End Set
        End Property


        ''' <summary>
        ''' When set, the whole image goes into the message; Nothing leaves it out.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Policy.Image
        Public Property PolicyImage() As Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property
        ''' <summary>
        ''' False is never written and the receiver reads a missing value as False, so only True
        ''' actually travels.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean
        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property
        ''' <summary>
        ''' This auto-property has no Name, so the wire name is SpecificDriverNumbers. Nothing is
        ''' omitted, but an empty array is non-null and is sent as an empty list.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property SpecificDriverNumbers() As Integer()

    End Class

End Namespace
