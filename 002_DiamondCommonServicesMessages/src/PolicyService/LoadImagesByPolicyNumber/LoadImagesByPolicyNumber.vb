' Defines the request and response messages for loading every image of a policy by policy number.
' The request's callbacks drop a blank policy number from the payload and leave the field as
' String.Empty after serialization or deserialization. The reply returns an InsCollection of
' Policy.Image objects. Request and Response attach these data classes to the
' LoadImagesByPolicyNumber wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Catalogs
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Types
Imports Diamond.Common.Services.Params

Namespace PolicyService.LoadImagesByPolicyNumber
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                m_PolicyNumber = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' An empty or whitespace number is cleared to Nothing so that EmitDefaultValue False
            ' leaves it out; for example, "\t" is not sent.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' The field is restored to String.Empty after writing, so the request object holds a
            ' string again; the original whitespace is not kept.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A missing element leaves Nothing after deserialization, and this converts it to
            ' String.Empty.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub


    End Class

    ''' <summary>
    ''' KnownType lets the serializer handle Policy.Image instances inside the Images collection.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Images", EmitDefaultValue:=False)>
        Private m_Images As InsCollection(Of Diamond.Common.Objects.Policy.Image)

        ''' <summary>
        ''' Unlike the Items properties in other messages here, this property is settable and does
        ''' not create its collection, so it returns Nothing whenever nothing was assigned or the
        ''' element was missing. Callers must check for Nothing before enumerating.
        ''' </summary>
        Public Property Images() As InsCollection(Of Diamond.Common.Objects.Policy.Image)
            Get
                Return m_Images
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Image))
                m_Images = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub


    End Class

    <MessageContract(WrapperName:="LoadImagesByPolicyNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadImagesByPolicyNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
