' Sends five integer keys, ClaimLnMasterId, ClaimLnImageNum, ClaimLnWitnessNum, VersionId and
' PolicyId, and receives one LossNotice Witness object. The response builds its witness when
' created in code, but the getter adds no lazy creation. A deserialized response missing that
' member therefore returns Nothing. Request and Response only bind the data classes to the base
' message types and set the wrapper names.
Imports System.ServiceModel

Namespace ClaimsService.LoadWitnessForLossNotice

    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Each of the five keys is a plain Integer with EmitDefaultValue False, so any key left at
        ''' 0 is dropped from the message and arrives as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Private m_ClaimLnMasterId As Integer

        <Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Private m_ClaimLnImageNum As Integer


        ''' <summary>
        ''' This third key is the one the list request lacks; the list request sends the master id
        ''' and image number only.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimLnWitnessNum", EmitDefaultValue:=False)>
        Private m_ClaimLnWitnessNum As Integer

        <Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property ClaimLnMasterId() As Integer
            Get
                Return Me.m_ClaimLnMasterId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimLnMasterId = value
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return Me.m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimLnImageNum = value
            End Set
        End Property

        Public Property ClaimLnWitnessNum() As Integer
            Get
                Return Me.m_ClaimLnWitnessNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimLnWitnessNum = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal value As Integer)
                Me.m_VersionId = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Holds Objects.Claims.LossNotice.Witness, a different type from the Witness.Witness
        ''' returned by LoadWitness.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimWitness", EmitDefaultValue:=False)>
        Private m_ClaimWitness As New Objects.Claims.LossNotice.Witness

        ''' <summary>
        ''' Returns the field as it stands, including Nothing when the member was absent from the
        ''' message, since field initializers are skipped on deserialization.
        ''' </summary>
        Public Property ClaimWitness() As Objects.Claims.LossNotice.Witness
            Get
                Return Me.m_ClaimWitness
            End Get
            Set(ByVal value As Objects.Claims.LossNotice.Witness)
                Me.m_ClaimWitness = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadWitnessForLossNotice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadWitnessForLossNotice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
