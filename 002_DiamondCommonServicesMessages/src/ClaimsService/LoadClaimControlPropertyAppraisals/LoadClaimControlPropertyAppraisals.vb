' Carries a request for the appraisals recorded against one property of a claim control, and the
' reply listing them with a Success flag. The caller identifies the property by the claim control
' id plus a property number, and both are omitted from the message when 0. The reply's appraisal
' collection has no lazy creation. Unlike the collections in the personnel messages, it reads as
' Nothing whenever the service sent none, so callers must check it before iterating.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.LoadClaimControlPropertyAppraisals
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
        ''' The property number is set alongside ClaimControlId. A value of 0 is not serialized and
        ''' is read back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)>
        Private m_ClaimControlPropertyNum As Integer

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
        Public Property ClaimControlPropertyNum() As Integer
            Get
                Return m_ClaimControlPropertyNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlPropertyNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' MessageData items are contained in ResponseBase
    ''' </summary>
    <DataContract(), KnownType(GetType(ClaimControlPropertyAppraisal))>
    Public Class ResponseData
        Inherits ResponseDataBase

        'Attributes
        <DataMember(Name:="ClaimControlPropertyAppraisals", EmitDefaultValue:=False)>
        Private m_ClaimControlPropertyAppraisals As InsCollection(Of ClaimControlPropertyAppraisal)

        ''' <summary>
        ''' A False Success is not written, so receivers see False both when the call reported
        ''' failure and when the flag was never set.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        'Constructor
        Public Sub New()

        End Sub

        'Properties
        Public Property ClaimControlPropertyAppraisals As InsCollection(Of ClaimControlPropertyAppraisal)
            Get
                ' Can return Nothing: the field is never created here, and EmitDefaultValue drops
                ' a Nothing collection from the message, so the receiver's field stays Nothing.
                Return m_ClaimControlPropertyAppraisals
            End Get
            Set(value As InsCollection(Of ClaimControlPropertyAppraisal))
                m_ClaimControlPropertyAppraisals = value
            End Set
        End Property

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#Region "OnSerializing"

        ''' <summary>
        ''' The serialization callbacks are empty, so the collection and flag cross the wire without
        ''' any adjustment.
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
    <MessageContract(WrapperName:="LoadClaimControlPropertyAppraisals.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' MessageData is contained in ResponseBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimControlPropertyAppraisals.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
