' Carries a request for the personnel of one claim control, filtered by a personnel type id, and
' the reply listing the matching ClaimPersonnel records. Both integer keys are left out of the
' message when 0. The list is sent under the element name ClaimPersonnel, while the field itself
' is m_DataItems. The list getter creates an empty collection on first read, so callers never get
' Nothing back from it.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Personnel

Namespace ClaimsService.LoadClaimControlPersonnelByType
    ''' <summary>
    ''' MessageData items are contained in RequestBase
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        'Attributes
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        ''' <summary>
        ''' A type id of 0 is omitted from the message and arrives as 0, the same as a filter that
        ''' was never set.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelTypeId As Integer

        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property
        Public Property ClaimPersonnelTypeId() As Integer
            Get
                Return m_ClaimPersonnelTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimPersonnelTypeId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' MessageData items are contained in ResponseBase
    ''' </summary>
    <DataContract(), KnownType(GetType(ClaimPersonnel))>
    Public Class ResponseData
        Inherits ResponseDataBase

        'Attributes
        <DataMember(Name:="ClaimPersonnel", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of ClaimPersonnel)

        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property ClaimPersonnel As InsCollection(Of ClaimPersonnel)
            Get
                ' The serializer reads m_DataItems directly, so the list goes on the wire as an
                ' empty element only if this getter ran first. Otherwise the Nothing field is
                ' skipped, and the receiver's getter builds the empty list instead.
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of ClaimPersonnel)
                Return m_DataItems
            End Get
            Set(value As InsCollection(Of ClaimPersonnel))
                m_DataItems = value
            End Set
        End Property

#Region "OnSerializing"

        ''' <summary>
        ''' The three callbacks on ResponseData have empty bodies, so the personnel list is sent and
        ''' received unchanged.
        ''' </summary>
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
    <MessageContract(WrapperName:="LoadClaimControlPersonnelByType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' MessageData is contained in ResponseBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimControlPersonnelByType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
