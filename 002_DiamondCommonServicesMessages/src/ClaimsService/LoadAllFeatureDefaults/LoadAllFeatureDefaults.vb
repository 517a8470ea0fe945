' Messages for loading every feature default. The request carries no fields beyond its base, and
' the response returns a collection of FeatureDefault objects.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.LoadAllFeatureDefaults

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

    End Class

    ''' <summary>
    ''' KnownType adds FeatureDefault to the types the data contract serializer accepts while
    ''' reading this response.
    ''' </summary>
    <DataContract(), KnownType(GetType(FeatureDefault))>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' The field starts as an empty collection on the sending side, so a response with no rows
        ''' is sent as an empty list rather than left out. Only a Nothing value assigned through the
        ''' property is omitted.
        ''' </summary>
        <DataMember(Name:="LoadAllDefaults", EmitDefaultValue:=False)>
        Private m_LoadAllDefaults As InsCollection(Of FeatureDefault) = New InsCollection(Of FeatureDefault)()

        Public Property LoadAllDefaults() As InsCollection(Of FeatureDefault)
            Get
                Return m_LoadAllDefaults
            End Get
            Set(value As InsCollection(Of FeatureDefault))
                m_LoadAllDefaults = value
            End Set
        End Property
    End Class


    <MessageContract(WrapperName:="LoadAllDefaults.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAllDefaults.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
