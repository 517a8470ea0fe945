' Defines a load call with an empty request and a response carrying a collection of
' LoadLOBPerCompanyState objects. The response exposes that collection as AllLob, but the wire
' element is named RatingVersion, so both ends must agree on the DataMember name, not on the
' property. There is no lazy creation, so AllLob is Nothing whenever the element was absent.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.LoadAllLob

#Region " Request Data "
    ''' <summary>
    ''' Defines the data required for a LoadAllLob object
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
    <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.LoadLOBPerCompanyState))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase
        ''' <summary>
        ''' Changing this Name changes the contract: a client expecting another element name would
        ''' get Nothing without error, because unknown elements are ignored and missing ones leave
        ''' the field at its default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RatingVersion")>
        Private m_AllLob As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadLOBPerCompanyState)

        Public Property AllLob() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadLOBPerCompanyState)
            Get
                Return Me.m_AllLob
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadLOBPerCompanyState))
                Me.m_AllLob = value
            End Set
        End Property


        ''' <summary>
        ''' Serializer hooks for before writing, after writing and after reading; each body is
        ''' empty.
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
    <MessageContract(WrapperName:="LoadAllLob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAllLob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

#End Region

End Namespace
