' Defines the messages for zeroing a claimant's reserves. The request names the claim control
' record and claimant, and carries a ReserveAnticipation value, a roll-up flag and a close reason
' given by id and description. The response returns only a success flag. The request's
' serialization callbacks keep a blank close reason description out of the message while ensuring
' it is never Nothing in memory.
#Region " Imports "

Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization

#End Region

Namespace ClaimsService.ZeroClaimantReserves

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Request Properties "

        ''' <summary>
        ''' Zero ids are left out of the message and read back as zero.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        ''' <summary>
        ''' Sent only when it differs from the default of its type; an absent member leaves that
        ''' default on the receiving side.
        ''' </summary>
        <DataMember(Name:="ReserveAnticipation", EmitDefaultValue:=False)> _
        Private m_ReserveAnticipation As ReserveAnticipation

        <DataMember(Name:="RollUp", EmitDefaultValue:=False)> _
        Private m_RollUp As Boolean

        <DataMember(Name:="ClaimCloseReasonId", EmitDefaultValue:=False)> _
        Private m_ClaimCloseReasonId As Integer

        ''' <summary>
        ''' The callbacks below normalise this field: an empty or whitespace value in memory means
        ''' no member on the wire.
        ''' </summary>
        <DataMember(Name:="CloseReasonDscr", EmitDefaultValue:=False)> _
        Private m_CloseReasonDscr As String

#End Region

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

        Public Property ReserveAnticipation() As ReserveAnticipation
            Get
                Return m_ReserveAnticipation
            End Get
            Set(ByVal value As ReserveAnticipation)
                m_ReserveAnticipation = value
            End Set
        End Property

        Public Property RollUp() As Boolean
            Get
                Return m_RollUp
            End Get
            Set(ByVal value As Boolean)
                m_RollUp = value
            End Set
        End Property

        Public Property ClaimCloseReasonId() As Integer
            Get
                Return m_ClaimCloseReasonId
            End Get
            Set(ByVal value As Integer)
                m_ClaimCloseReasonId = value
            End Set
        End Property

        Public Property CloseReasonDscr() As String
            Get
                Return m_CloseReasonDscr
            End Get
            Set(ByVal value As String)
                m_CloseReasonDscr = value
            End Set
        End Property

#Region " OnSerializing, OnSerialized, OnDeserialized Handlers "

        ''' <summary>
        ''' Before writing, a null, empty or whitespace-only description becomes Nothing so it is
        ''' not sent, while a description of "abc" is sent unchanged.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_CloseReasonDscr) Then m_CloseReasonDscr = Nothing

        End Sub

        ''' <summary>
        ''' After writing, Nothing is set back to String.Empty, so the caller's object is left with
        ''' an empty description, not its original whitespace.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_CloseReasonDscr Is Nothing Then m_CloseReasonDscr = String.Empty

        End Sub

        ''' <summary>
        ''' On the receiving side a missing description arrives as Nothing and is turned into
        ''' String.Empty.
        ''' </summary>
        <OnDeserialized()> _
       Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_CloseReasonDscr Is Nothing Then m_CloseReasonDscr = String.Empty

        End Sub

#End Region

    End Class

    <DataContractAttribute()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Response Properties "

        ''' <summary>
        ''' False is left out of the message and read back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

#End Region

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper names give each message its body element name; the classes add no members.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="ZeroClaimantReserves.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="ZeroClaimantReserves.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
