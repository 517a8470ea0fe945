' Sends ClaimLnMasterId, ClaimLnImageNum, VersionId and PolicyId and receives a collection of
' Witness.WitnessList items under the ClaimWitnessList wire name. These are the same item type and
' wire name used by the claim witness list. The response creates its collection when constructed
' in code, and the known-type attribute lets those items be deserialized inside it. Request and
' Response bind the data classes to the base message types.
Imports System.ServiceModel

Namespace ClaimsService.LoadWitnessListForLossNotice

    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' All four keys are omitted from the message when 0. The single-witness request sends
        ''' these four plus ClaimLnWitnessNum.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Private m_ClaimLnMasterId As Integer

        <Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Private m_ClaimLnImageNum As Integer

        <Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        Public Property ClaimLnMasterId() As Integer
            Get
                Return (Me.m_ClaimLnMasterId)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimLnMasterId = value
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return (Me.m_ClaimLnImageNum)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimLnImageNum = value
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

        Public Property PolicyId() As Integer
            Get
                Return (Me.m_PolicyId)
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(Objects.Claims.Witness.WitnessList))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The element type comes from the Witness namespace, not LossNotice, although the
        ''' single-item request for the same keys returns a LossNotice.Witness.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimWitnessList", EmitDefaultValue:=False)>
        Private m_ClaimWitnessList As New Objects.InsCollection(Of Objects.Claims.Witness.WitnessList)

        ''' <summary>
        ''' Returns the field unchanged. After deserialization without this member it is Nothing,
        ''' since field initializers do not run then.
        ''' </summary>
        Public Property ClaimWitnessList() As Objects.InsCollection(Of Objects.Claims.Witness.WitnessList)
            Get
                Return Me.m_ClaimWitnessList
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Claims.Witness.WitnessList))
                Me.m_ClaimWitnessList = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadWitnessListForLossNotice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadWitnessListForLossNotice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
