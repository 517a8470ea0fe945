' Defines the reply for loading a claimant. ResponseData holds a ClaimantData and a status
' message, and Response wraps it through ResponseBase under LoadClaimant.Response. Only
' ClaimantData and StatusMessage are data members. Claimant and ClaimantInjury are views that
' reach into ClaimantData and are not serialized on their own. The serialization callbacks keep
' StatusMessage non-null in memory but leave it out of the message when it is blank.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Claimant
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Services.ServiceContracts
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadClaimant

    ''' <summary>
    ''' KnownType registers the claimant, claimant data, injury, vehicle and property types from the
    ''' claims objects namespace with the serializer.
    ''' </summary>
    <System.Runtime.Serialization.DataContract(), KnownType(GetType(Diamond.Common.Objects.Claims.Claimant.Claimant)),
     KnownType(GetType(Diamond.Common.Objects.Claims.Claimant.ClaimantData)),
     KnownType(GetType(Diamond.Common.Objects.Claims.Claimant.Injury)),
     KnownType(GetType(Diamond.Common.Objects.Claims.Vehicle)),
     KnownType(GetType(Diamond.Common.Objects.Claims.Property))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <System.Runtime.Serialization.DataMember(Name:="ClaimantData", EmitDefaultValue:=False)>
        Private m_ClaimantData As Diamond.Common.Objects.Claims.Claimant.ClaimantData

        <System.Runtime.Serialization.DataMember(Name:="StatusMessage", EmitDefaultValue:=False)>
        Private m_StatusMessage As String

        Public Property ClaimantData() As Diamond.Common.Objects.Claims.Claimant.ClaimantData
            Get
                ' On first read the getter creates an empty ClaimantData and keeps it. Claimant
                ' and ClaimantInjury both depend on this.
                If (Me.m_ClaimantData Is Nothing) Then Me.m_ClaimantData = New Diamond.Common.Objects.Claims.Claimant.ClaimantData
                Return Me.m_ClaimantData
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.Claimant.ClaimantData)
                Me.m_ClaimantData = value
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes go through ClaimantData, so setting Claimant on a fresh object first
        ''' creates the ClaimantData that receives it.
        ''' </summary>
        Public Property Claimant() As Diamond.Common.Objects.Claims.Claimant.Claimant
            Get
                Return ClaimantData.Claimant
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.Claimant.Claimant)
                ClaimantData.Claimant = value
            End Set
        End Property


        Public Property ClaimantInjury() As Diamond.Common.Objects.Claims.Claimant.Injury
            Get
                ' This chains through Claimant, so ClaimantData.Claimant must return an object.
                ' ClaimantData itself is created on demand, but nothing here creates the claimant
                ' inside it.
                Return Claimant.Injury
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.Claimant.Injury)
                Claimant.Injury = value
            End Set
        End Property

        Public Property StatusMessage() As String
            Get
                If (Me.m_StatusMessage Is Nothing) Then Me.m_StatusMessage = String.Empty
                Return Me.m_StatusMessage
            End Get
            Set(ByVal value As String)
                Me.m_StatusMessage = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Before writing, a blank or whitespace-only message becomes Nothing so that
            ' EmitDefaultValue drops it. For example, a message of three spaces is not sent at
            ' all.
            If String.IsNullOrWhiteSpace(Me.m_StatusMessage) Then Me.m_StatusMessage = Nothing
        End Sub
        ' Occurs after the object has been serialized.
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, Nothing is turned back into String.Empty. A message of three spaces
            ' therefore ends up as an empty string in memory.
            If (Me.m_StatusMessage Is Nothing) Then Me.m_StatusMessage = String.Empty
        End Sub
        ' Occurs after the object has been de-serialized.
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' If the incoming message had no StatusMessage, the field is Nothing after reading, so
            ' it is set to String.Empty here.
            If (Me.m_StatusMessage Is Nothing) Then Me.m_StatusMessage = String.Empty
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadClaimant.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
