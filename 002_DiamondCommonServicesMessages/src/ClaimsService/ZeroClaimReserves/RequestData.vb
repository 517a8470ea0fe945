' Input for zeroing a claim's reserves: the claim control id, a ReserveAnticipation object, a
' close reason id and a close reason description. The three serialization hooks keep the
' description from being Nothing in memory while leaving blank text out of the message.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.ZeroClaimReserves
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Local Fields"
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' A Nothing anticipation is omitted and stays Nothing after reading, because no getter or
        ''' hook creates one.
        ''' </summary>
        <DataMember(Name:="ReserveAnticipation", EmitDefaultValue:=False)>
        Private m_ReserveAnticipation As ReserveAnticipation

        <DataMember(Name:="ClaimCloseReasonId", EmitDefaultValue:=False)>
        Private m_ClaimCloseReasonId As Int32

        <DataMember(Name:="CloseReasonDscr", EmitDefaultValue:=False)>
        Private m_CloseReasonDscr As String

#End Region

#Region "Properties"
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ReserveAnticipation As ReserveAnticipation
            Get
                Return m_ReserveAnticipation
            End Get
            Set(ByVal value As ReserveAnticipation)
                m_ReserveAnticipation = value
            End Set
        End Property


        Public Property ClaimCloseReasonId As Int32
            Get
                Return m_ClaimCloseReasonId
            End Get
            Set(ByVal value As Int32)
                m_ClaimCloseReasonId = value
            End Set
        End Property

        Public Property CloseReasonDscr As String
            Get
                Return m_CloseReasonDscr
            End Get
            Set(ByVal value As String)
                m_CloseReasonDscr = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Before writing, a blank or whitespace-only description becomes Nothing, so
        ''' EmitDefaultValue False drops it; for example, "  " is not sent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CloseReasonDscr) Then m_CloseReasonDscr = Nothing
        End Sub

        ''' <summary>
        ''' After writing, Nothing becomes an empty string again, so the sender's object now holds
        ''' "" where it held "  ".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CloseReasonDscr Is Nothing Then m_CloseReasonDscr = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, a description missing from the message becomes an empty string, so
        ''' readers never see Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CloseReasonDscr Is Nothing Then m_CloseReasonDscr = String.Empty
        End Sub
    End Class
End Namespace
