' Loads one email template by its id and returns it with a Success flag. Request and Response wrap
' RequestData and ResponseData under operation-named wrappers. ResponseData declares serializer
' callbacks with empty bodies, so both fields cross the wire exactly as assigned.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Printing

Namespace PrintingService.LoadEmailTemplate

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is omitted from the message and read back as 0, so the receiver cannot tell 0
        ''' from an unset id.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EmailTemplateId")>
        Private m_EmailTemplateId As Integer

        Public Property EmailTemplateId As Integer
            Get
                Return Me.m_EmailTemplateId
            End Get
            Set(ByVal value As Integer)
                Me.m_EmailTemplateId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers EmailTemplate with the serializer so the EmailTemplate member is read
    ''' back as that type.
    ''' </summary>
    <DataContract(Name:="ResponseData"),
        KnownType(GetType(EmailTemplate))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean
        ''' <summary>
        ''' A Nothing template is left out and arrives as Nothing, so callers should check it before
        ''' use.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EmailTemplate")>
        Private m_EmailTemplate As EmailTemplate

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        Public Property EmailTemplate As EmailTemplate
            Get
                Return Me.m_EmailTemplate
            End Get
            Set(ByVal value As EmailTemplate)
                Me.m_EmailTemplate = value
            End Set
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' These run before writing, after writing and after reading. Each body is empty, so field
        ''' values pass through unchanged.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadEmailTemplate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadEmailTemplate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
