' Loads the injury record of one claimant, named by a claim control id and a claimant number, and
' returns an Injury plus a status message. The reply's getters never return Nothing: Injury is
' created on its first read, and StatusMessage falls back to an empty string. Serialization hooks
' keep blank messages off the wire, then restore an empty string after writing and after reading.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.LoadClaimantInjury
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' Both keys are omitted when 0 and read back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimControlId = Value
            End Set
        End Property

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                m_ClaimantNum = Value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(Objects.Claims.Claimant.Injury))>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Injury", EmitDefaultValue:=False)>
        Private m_Injury As Injury
        ''' <summary>
        ''' The DataMember is on the field, so the serializer bypasses this getter. An Injury that
        ''' was never read or set is therefore sent as Nothing and omitted.
        ''' </summary>
        Public Property Injury() As Injury
            Get
                If m_Injury Is Nothing Then
                    m_Injury = New Objects.Claims.Claimant.Injury
                End If
                Return m_Injury
            End Get
            Set(ByVal Value As Injury)
                m_Injury = Value
            End Set
        End Property

        <DataMember(Name:="StatusMessage", EmitDefaultValue:=False)>
        Private m_StatusMessage As String
        Public Property StatusMessage() As String
            Get
                If m_StatusMessage Is Nothing Then m_StatusMessage = String.Empty
                Return m_StatusMessage
            End Get
            Set
                m_StatusMessage = Value
            End Set
        End Property

        ''' <summary>
        ''' Turning blank text into Nothing lets EmitDefaultValue drop it. For example, a message of
        ''' three spaces is sent as no element at all and arrives as an empty string, so
        ''' whitespace-only text does not survive the trip.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_StatusMessage) Then Me.m_StatusMessage = Nothing
        End Sub
        ''' <summary>
        ''' Puts the empty-string rule back on the sender's own copy once writing is done.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_StatusMessage Is Nothing Then Me.m_StatusMessage = String.Empty
        End Sub
        ''' <summary>
        ''' Covers an omitted element, which leaves the field Nothing after reading, so the field
        ''' holds an empty string even before the getter is used.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_StatusMessage Is Nothing Then Me.m_StatusMessage = String.Empty
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadClaimantInjury.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadClaimantInjury.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
