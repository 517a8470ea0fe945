' Defines a load-everything call whose request adds no fields of its own and whose response
' carries a collection of agency objects. The response field has no lazy creation, so a caller
' reading Agency gets Nothing whenever no Agency element arrived, including when the server never
' assigned a collection.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.LoadAllAgencies

#Region " Request Data "
    ''' <summary>
    ''' Defines the data required for a LoadAllAgencies object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

    End Class

#End Region


#Region " Response Data "
    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.Agency))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase
        ''' <summary>
        ''' An assigned but empty collection is still written as an empty element and read back as
        ''' an empty collection, while Nothing is omitted entirely, so callers should test for both.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Agency")>
        Private m_Agency As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.Agency)

        Public Property Agency() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.Agency)
            Get
                Return Me.m_Agency
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.Agency))
                Me.m_Agency = value
            End Set
        End Property

        ''' <summary>
        ''' Serialization callbacks the serializer runs just before writing, just after writing and
        ''' just after reading this object; their bodies are empty, so they add no step today.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

#End Region


#Region " Messages "

    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="LoadAllAgencies.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAllAgencies.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region


End Namespace
