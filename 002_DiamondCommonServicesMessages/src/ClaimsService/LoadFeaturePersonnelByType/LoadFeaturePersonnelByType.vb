' Carries a request for the personnel of one personnel type assigned to one claim feature, and the
' reply listing the matching ClaimPersonnel records. The feature is located by the claim control
' id, claimant number and feature number. The type is passed as a ClaimsPersonnelType enum value
' rather than an integer id. The reply list is sent as FeaturePersonnel from the field m_DataItems
' and is created empty on first read, so the property never returns Nothing.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Personnel

Namespace ClaimsService.LoadFeaturePersonnelByType
    ''' <summary>
    ''' MessageData items are contained in RequestBase
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        'Attributes
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        ''' <summary>
        ''' The feature number is sent with ClaimControlId and ClaimantNum, and each of the three
        ''' that is 0 is omitted from the message.
        ''' </summary>
        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer

        ''' <summary>
        ''' With EmitDefaultValue off, an enum value whose underlying number is 0 is not written and
        ''' deserializes as that same zero value.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnelType", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelType As ClaimsPersonnelType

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

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property
        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property

        ''' <summary>
        ''' Callers set a member of ClaimsPersonnelType here, not the numeric type id that
        ''' LoadClaimControlPersonnelByType takes.
        ''' </summary>
        Public Property ClaimPersonnelType() As ClaimsPersonnelType
            Get
                Return m_ClaimPersonnelType
            End Get
            Set(ByVal value As ClaimsPersonnelType)
                m_ClaimPersonnelType = value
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
        <DataMember(Name:="FeaturePersonnel", EmitDefaultValue:=False)>
        Private m_DataItems As InsCollection(Of ClaimPersonnel)

        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property FeaturePersonnel As InsCollection(Of ClaimPersonnel)
            Get
                ' Creates the empty list on first read. The sender writes an empty
                ' FeaturePersonnel element only if this getter ran before serialization; otherwise
                ' the Nothing field is skipped.
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of ClaimPersonnel)
                Return m_DataItems
            End Get
            Set(value As InsCollection(Of ClaimPersonnel))
                m_DataItems = value
            End Set
        End Property

#Region "OnSerializing"

        ''' <summary>
        ''' The callbacks are empty, so nothing is changed before or after writing, or after
        ''' reading.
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
    <MessageContract(WrapperName:="LoadFeaturePersonnelByType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' MessageData is contained in ResponseBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadFeaturePersonnelByType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
