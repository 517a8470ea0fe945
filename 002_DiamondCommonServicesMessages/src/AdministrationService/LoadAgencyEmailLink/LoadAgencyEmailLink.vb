' Defines the message pair for loading agency email links. A Request wraps a RequestData payload,
' and a Response wraps a ResponseData whose one data member returns a collection of
' LoadAgencyEmailLink objects. Each message takes its wrapper element name from its
' MessageContract attribute, so editing that string changes the wire format both ends must agree
' on.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyEmailLink

    <MessageContract(WrapperName:="LoadAgencyEmailLink.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.LoadAgencyEmailLink))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing collection is left out of the serialized message,
        ''' while an empty collection is still written as an empty element.
        ''' </summary>
        <DataMember(Name:="LoadAgencyEmailLink", EmitDefaultValue:=False)>
        Private m_LoadAgencyEmailLink As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadAgencyEmailLink)
        Public Property LoadAgencyEmailLink() As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadAgencyEmailLink)
            Get
                Return m_LoadAgencyEmailLink
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadAgencyEmailLink))
                m_LoadAgencyEmailLink = value
            End Set
        End Property

        ''' <summary>
        ''' These serializer callbacks have empty bodies, so the field is written and read exactly
        ''' as the setter or the serializer left it.
        ''' </summary>
        <OnSerializing()> _
       Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAgencyEmailLink.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
