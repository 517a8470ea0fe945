' Sends a CompanyStateLOBId and receives a collection of ComboData2 items under the name
' CoverageList. The response getter creates the collection lazily, and the known-type attribute
' lets ComboData2 instances be deserialized inside it. Request and Response only bind these data
' classes to the base message types and set their wrapper names.
Imports System.ServiceModel

Namespace ClaimsService.LoadClaimCoverages

    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' The wire name is CompanyStateLOBId with a capital LOB, and a zero value is not emitted.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="CompanyStateLOBId", EmitDefaultValue:=False)>
        Private m_CompanyStateLOBId As Integer

        Public Property CompanyStateLOBId() As Integer
            Get
                Return (Me.m_CompanyStateLOBId)
            End Get
            Set(ByVal value As Integer)
                Me.m_CompanyStateLOBId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(Objects.ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <Runtime.Serialization.DataMember(Name:="CoverageList", EmitDefaultValue:=False)>
        Private m_CoverageList As Objects.InsCollection(Of Objects.ComboData2)

        Public Property CoverageList() As Objects.InsCollection(Of Objects.ComboData2)
            Get
                ' A list that is never read or assigned stays Nothing and is omitted from the
                ' message. The getter then returns an empty collection rather than Nothing to the
                ' receiver.
                If (Me.m_CoverageList Is Nothing) Then
                    Me.m_CoverageList = New Objects.InsCollection(Of Objects.ComboData2)
                End If
                Return Me.m_CoverageList
            End Get
            Set(ByVal Value As Objects.InsCollection(Of Objects.ComboData2))
                Me.m_CoverageList = Value
            End Set
        End Property

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' Runs after the serializer has filled the fields, when CoverageList may still be Nothing
        ''' if the sender omitted it.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadClaimCoverages.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadClaimCoverages.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
