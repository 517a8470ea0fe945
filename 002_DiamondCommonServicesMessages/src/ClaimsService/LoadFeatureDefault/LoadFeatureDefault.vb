' Carries a request for one feature default, identified by its id, and the reply holding the
' FeatureDefault together with its FeatureDefaultItem list. Both reply members are created on
' first read of their properties, so callers never receive Nothing from them. A reply that omitted
' them therefore yields a new, empty FeatureDefault and an empty list rather than a signal that
' nothing was found. An id of 0 is left out of the request.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.LoadFeatureDefault
    ''' <summary>
    ''' MessageData items are contained in RequestBase
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        'Attributes
        <DataMember(Name:="FeatureDefaultId", EmitDefaultValue:=False)>
        Private m_FeatureDefaultId As Integer

        'Constructor
        Public Sub New()

        End Sub

#Region "Public Properties"
        Public Property FeatureDefaultId() As Integer
            Get
                Return m_FeatureDefaultId
            End Get
            Set(ByVal value As Integer)
                m_FeatureDefaultId = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' MessageData items are contained in ResponseBase
    ''' </summary>
    <DataContract(), KnownType(GetType(FeatureDefaultItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        'Attributes
        <DataMember(Name:="FeatureDefault", EmitDefaultValue:=False)>
        Private m_FeatureDefault As FeatureDefault

        ''' <summary>
        ''' The collection goes over the wire under the singular element name FeatureDefaultItem.
        ''' Changing that name breaks compatibility with peers that expect it, while renaming the
        ''' field does not.
        ''' </summary>
        <DataMember(Name:="FeatureDefaultItem", EmitDefaultValue:=False)>
        Private m_FeatureDefaultItems As InsCollection(Of FeatureDefaultItem)

        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property FeatureDefault As FeatureDefault
            Get
                ' A new FeatureDefault is created when the field is Nothing. Since the member is
                ' omitted when Nothing, a reply without it gives the caller a default-constructed
                ' object here.
                If m_FeatureDefault Is Nothing Then m_FeatureDefault = New FeatureDefault
                Return m_FeatureDefault
            End Get
            Set(value As FeatureDefault)
                m_FeatureDefault = value
            End Set
        End Property

        Public Property FeatureDefaultItems As InsCollection(Of FeatureDefaultItem)
            Get
                ' The item list uses the same lazy creation. Reading the property before
                ' serialization makes the sender write an empty element instead of omitting it.
                If m_FeatureDefaultItems Is Nothing Then m_FeatureDefaultItems = New InsCollection(Of FeatureDefaultItem)
                Return m_FeatureDefaultItems
            End Get
            Set(value As InsCollection(Of FeatureDefaultItem))
                m_FeatureDefaultItems = value
            End Set
        End Property

#Region "OnSerializing"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'OnSerializing() gets added in data structures
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'OnSerialized() gets added in data structures
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'OnDeserialized() gets added to client constructor
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' MessageData is contained in RequestBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadFeatureDefault.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' MessageData is contained in ResponseBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadFeatureDefault.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
