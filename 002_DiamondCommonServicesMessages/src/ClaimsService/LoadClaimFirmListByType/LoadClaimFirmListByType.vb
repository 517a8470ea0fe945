' Carries a request for the claim firms of one firm type and the reply holding the matching Firm
' records. The type id is omitted from the message when 0. The reply keeps its list in
' m_DataItems, sends it under the element name Firm, and exposes it as FirmList.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.LoadClaimFirmListByType
    ''' <summary>
    ''' MessageData items are contained in RequestBase
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        'Attributes
        <DataMember(Name:="ClaimFirmTypeId", EmitDefaultValue:=False)>
        Private m_ClaimFirmTypeId As Integer

        'Constructor
        Public Sub New()

        End Sub

#Region "Public Properties"
        Public Property ClaimFirmTypeId() As Integer
            Get
                Return m_ClaimFirmTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimFirmTypeId = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' MessageData items are contained in ResponseBase
    ''' </summary>
    <DataContract(), KnownType(GetType(Firm))>
    Public Class ResponseData
        Inherits ResponseDataBase
        'Attributes
        <DataMember(Name:="Firm", EmitDefaultValue:=False)>
        Private m_DataItems As New InsCollection(Of Firm)

        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property FirmList As InsCollection(Of Firm)
            Get
                ' The field initializer covers instances built with New. The data contract
                ' serializer creates objects without running constructors or field initializers,
                ' so a reply lacking the Firm element leaves the field Nothing, and this check
                ' supplies the empty list.
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of Firm)
                Return m_DataItems
            End Get
            Set(value As InsCollection(Of Firm))
                ' Assigning Nothing is allowed; the next read of FirmList replaces it with a new
                ' empty collection.
                m_DataItems = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' MessageData is contained in RequestBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimFirmListByType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' MessageData is contained in ResponseBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimFirmListByType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
