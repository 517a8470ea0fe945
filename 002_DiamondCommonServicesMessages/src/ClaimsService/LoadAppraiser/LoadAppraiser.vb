' Carries the request and reply for loading one appraiser between a client and the service. The
' caller sets RequestData.AppraiserId and wraps it in Request, whose generic base holds the data.
' The service answers with a Response whose ResponseData carries the Appraiser and a Success flag.
' Every data member skips default values, so an id of 0, a False flag or a Nothing appraiser is
' left out of the message and reads back as that same default on the other side.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Claims.Appraisal

Namespace ClaimsService.LoadAppraiser
    ''' <summary>
    ''' MessageData items are contained in RequestBase
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        'Attributes
        <DataMember(Name:="AppraiserId", EmitDefaultValue:=False)>
        Private m_AppraiserId As Integer

        'Constructor
        Public Sub New()
        End Sub

        'Properties
        Public Property AppraiserId() As Integer
            Get
                Return m_AppraiserId
            End Get
            Set(ByVal value As Integer)
                m_AppraiserId = value
            End Set
        End Property
    End Class

    <DataContract(), KnownType(GetType(Appraiser))>
    Public Class ResponseData
        Inherits ResponseDataBase

        'Attributes
        <DataMember(Name:="Appraiser", EmitDefaultValue:=False)>
        Private m_Appraiser As Appraiser

        ''' <summary>
        ''' With EmitDefaultValue off, a reply with Success False has no Success element at all, and
        ''' the receiver reads the missing element as False, so an unset flag and a reported failure
        ''' look the same.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        'Constructor
        Public Sub New()
        End Sub

        'Properties
        Public Property Appraiser As Appraiser
            Get
                Return m_Appraiser
            End Get
            Set(value As Appraiser)
                m_Appraiser = value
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

    End Class

    ''' <summary>
    ''' MessageData is contained in RequestBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadAppraiser.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' MessageData is contained in ResponseBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadAppraiser.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
