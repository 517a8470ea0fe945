' Defines the reply for loading policy form additional info: a success flag and a collection of
' PolicyFormAdditionalInfo items. The reply and its request sit in message contracts named
' LoadAdditionalinfo.Request and LoadAdditionalinfo.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.PolicyForms


Namespace PolicyFormService.LoadAdditionalinfo

#Region " Request "

#Region " Data Class "


    <DataContract(), KnownType(GetType(PolicyFormAdditionalInfo))>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' EmitDefaultValue False leaves a False flag out of the XML, so a reply with no Successful
        ''' element reads back as False on the receiver.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Successful")>
        Private m_Successful As Boolean
        <DataMember(EmitDefaultValue:=False, Name:="PolicyFormAdditionalInfo")>
        Private m_PolicyFormAdditionalInfo As InsCollection(Of PolicyFormAdditionalInfo)

        Public Property Successful As Boolean
            Get
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
            End Set
        End Property

        ''' <summary>
        ''' The getter creates the collection on first read because the data contract serializer
        ''' does not run constructors, so callers never get Nothing. If nothing ever reads it, the
        ''' field stays Nothing and is not sent.
        ''' </summary>
        Public ReadOnly Property PolicyFormAdditionalInfo As InsCollection(Of PolicyFormAdditionalInfo)
            Get
                If m_PolicyFormAdditionalInfo Is Nothing Then m_PolicyFormAdditionalInfo = New InsCollection(Of PolicyFormAdditionalInfo)
                Return m_PolicyFormAdditionalInfo
            End Get
        End Property


        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' nothing yet
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' nothing yet
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' nothing yet
        End Sub

    End Class

#End Region

#Region " Message Class "

    ''' <summary>
    ''' WrapperName sets the wrapping element of the message body, which keeps this operation's
    ''' request and reply apart from the classes of the same name in other namespaces.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAdditionalinfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAdditionalinfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

#End Region


End Namespace
