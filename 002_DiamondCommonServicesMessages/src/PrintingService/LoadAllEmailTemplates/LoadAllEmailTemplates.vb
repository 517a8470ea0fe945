' Requests the email template list. The request adds no fields of its own, and the response
' returns an InsCollection of EmailTemplate plus a Success flag. ResponseData declares serializer
' callbacks whose bodies are empty, so its fields are written and read exactly as set.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Printing

Namespace PrintingService.LoadAllEmailTemplates

    ''' <summary>
    ''' Only what RequestDataBase contributes is sent with this request.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    ''' <summary>
    ''' Name fixes the contract name at ResponseData. KnownType lets the serializer resolve
    ''' EmailTemplate items inside the collection when reading.
    ''' </summary>
    <DataContract(Name:="ResponseData"),
        KnownType(GetType(EmailTemplate))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean
        ''' <summary>
        ''' A Nothing collection is omitted and comes back as Nothing, not as an empty collection,
        ''' so callers should test for Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EmailTemplates")>
        Private m_EmailTemplates As InsCollection(Of EmailTemplate)

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        Public Property EmailTemplates As InsCollection(Of EmailTemplate)
            Get
                Return Me.m_EmailTemplates
            End Get
            Set(ByVal value As InsCollection(Of EmailTemplate))
                Me.m_EmailTemplates = value
            End Set
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' The serializer calls these before writing, after writing and after reading. All three
        ''' bodies are empty.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadAllEmailTemplates.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAllEmailTemplates.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
