' Defines the messages for loading one entity: the request identifies it with three integers, a
' unique id, an entity type and a NameAddressSourceId, and the response returns a CompanyEntity.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadEntity

    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

        ''' <summary>
        ''' None of the three integers is written when 0, so the receiver sees 0 both for an
        ''' explicit 0 and for a value never set; an EntityType of 0, for example, cannot be sent as
        ''' a distinct choice.
        ''' </summary>
        <DataMember(Name:="UniqueId", EmitDefaultValue:=False)>
        Private m_UniqueId As Integer
        <DataMember(Name:="EntityType", EmitDefaultValue:=False)>
        Private m_EntityType As Integer
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Private m_NameAddressSourceId As Integer

        Public Property UniqueId() As Integer
            Get
                Return m_UniqueId
            End Get
            Set(ByVal value As Integer)
                m_UniqueId = value
            End Set
        End Property

        Public Property EntityType() As Integer
            Get
                Return m_EntityType
            End Get
            Set(ByVal value As Integer)
                m_EntityType = value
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

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' If no entity is set, the element is omitted and the caller receives Nothing, which it
        ''' must check before use.
        ''' </summary>
        <DataMember(Name:="Entity", EmitDefaultValue:=False)>
        Private m_Entity As CompanyEntity

        Public Property Entity() As CompanyEntity
            Get
                Return m_Entity
            End Get
            Set(ByVal value As CompanyEntity)
                m_Entity = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper names LoadEntity.Request and LoadEntity.Response must stay the same on client
    ''' and service.
    ''' </summary>
    <MessageContract(WrapperName:="LoadEntity.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEntity.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
