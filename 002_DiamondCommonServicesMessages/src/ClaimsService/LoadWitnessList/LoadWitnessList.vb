' Sends a claim control id and receives a collection of WitnessList items under the name
' ClaimWitnessList. The response creates its collection when constructed in code, and the
' known-type attribute lets WitnessList items be read back inside it. Request and Response bind
' the data classes to the base message types and set the wrapper names.
Imports System.ServiceModel

Namespace ClaimsService.LoadWitnessList

    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase


        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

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

    End Class

    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(Objects.Claims.Witness.WitnessList))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Eager creation only covers objects built in code. Deserialization skips field
        ''' initializers, so an omitted list arrives as Nothing, and the getter below does not
        ''' replace it.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimWitnessList", EmitDefaultValue:=False)>
        Private m_ClaimWitnessList As New Objects.InsCollection(Of Objects.Claims.Witness.WitnessList)

        Public Property ClaimWitnessList() As Objects.InsCollection(Of Objects.Claims.Witness.WitnessList)
            Get
                Return Me.m_ClaimWitnessList
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Claims.Witness.WitnessList))
                Me.m_ClaimWitnessList = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadWitnessList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadWitnessList Response
    ''' </summary>
    <MessageContract(WrapperName:="LoadWitnessList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
