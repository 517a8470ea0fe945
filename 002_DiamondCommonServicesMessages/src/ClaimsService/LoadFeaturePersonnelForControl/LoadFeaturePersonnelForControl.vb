' Sends a claim control id and a claim office id and receives a collection of PersonnelData items
' with a success flag. The response field is serialized as ClaimPersonnel but exposed through the
' FeaturePersonnel property, and its getter creates the collection on first read. The known-type
' attribute lets PersonnelData items be read back inside the collection. Request and Response only
' bind the data classes to the base message types and set the wrapper names.
Imports System.ServiceModel

Namespace ClaimsService.LoadFeaturePersonnelForControl

    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase


        <Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ''' <summary>
        ''' Sent beside the claim control id, and both are omitted when 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimOfficeId", EmitDefaultValue:=False)>
        Private m_ClaimOfficeId As Integer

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

        Public Property ClaimOfficeId() As Integer
            Get
                Return (Me.m_ClaimOfficeId)
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimOfficeId = value
            End Set
        End Property

    End Class

    <Runtime.Serialization.DataContract>
    <Runtime.Serialization.KnownType(GetType(Objects.Claims.PersonnelData))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name ClaimPersonnel matches the member in the control personnel response,
        ''' though this list holds PersonnelData rather than ClaimPersonnel items. Code reading the
        ''' XML has to go by the wrapper name to tell them apart.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ClaimPersonnel", EmitDefaultValue:=False)>
        Private m_DataItems As Objects.InsCollection(Of Objects.Claims.PersonnelData)

        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property FeaturePersonnel() As Objects.InsCollection(Of Objects.Claims.PersonnelData)
            Get
                ' A list that is never touched stays Nothing and is left out of the message;
                ' reading it afterwards returns an empty collection.
                If (Me.m_DataItems Is Nothing) Then
                    Me.m_DataItems = New Objects.InsCollection(Of Objects.Claims.PersonnelData)
                End If
                Return Me.m_DataItems
            End Get
            Set(ByVal value As Objects.InsCollection(Of Objects.Claims.PersonnelData))
                Me.m_DataItems = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        <Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' Called after deserialization fills the fields and before the caller sees the object.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadFeaturePersonnelForControl.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadFeaturePersonnelForControl.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
