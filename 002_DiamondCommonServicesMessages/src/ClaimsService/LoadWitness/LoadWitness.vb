' Sends a claim control id, witness number and version id and receives one Witness object. The
' response builds its Witness when constructed in code, so a new response always has a non-Nothing
' witness to fill. Request and Response only bind the data classes to the base message types.
Imports System.ServiceModel

Namespace ClaimsService.LoadWitness

    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase


        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <Runtime.Serialization.DataMember(Name:="ClaimWitnessNum", EmitDefaultValue:=False)>
        Private m_ClaimWitnessNum As Integer

        ''' <summary>
        ''' VersionId is sent with the two witness keys, and a 0 is not emitted.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        ''' <summary>
        ''' Get/set the ClaimControlid.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                Return (Me.m_ClaimControlId)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' Get/set the ClaimWitnessNum.
        ''' </summary>
        Public Property ClaimWitnessNum() As Integer
            Get
                Return (Me.m_ClaimWitnessNum)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimWitnessNum = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return (Me.m_VersionId)
            End Get
            Set(ByVal value As Integer)
                Me.m_VersionId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The data contract serializer does not run field initializers when deserializing. If the
        ''' sender omitted this member, the field stays Nothing on arrival.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimWitness", EmitDefaultValue:=False)>
        Private m_ClaimWitness As New Objects.Claims.Witness.Witness

        Public Property ClaimWitness() As Objects.Claims.Witness.Witness
            Get
                ' There is no lazy creation here, unlike the collection getters elsewhere, so this
                ' can return Nothing after deserialization or after Nothing is assigned.
                Return (Me.m_ClaimWitness)
            End Get
            Set(ByVal value As Objects.Claims.Witness.Witness)
                Me.m_ClaimWitness = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadWitness.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadWitness.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
