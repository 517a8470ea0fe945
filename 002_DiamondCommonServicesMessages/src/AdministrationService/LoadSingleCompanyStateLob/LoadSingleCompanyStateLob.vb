' Defines the call that loads a CompanyStateLob record by its id. Though the request names a
' single record, the response returns a collection of CompanyStateLob objects, so callers take the
' entry they need from a list that may be empty. The response getter creates that list on demand,
' so it is never Nothing when read through the property.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.LoadSingleCompanyStateLob

#Region " Request Data "


    ''' <summary>
    ''' Defines the data required for a LoadSingleCompanyStateLob object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase
        ''' <summary>
        ''' The element name uses upper-case LOB; XML names are case sensitive, so this is a
        ''' different element from the CompanyStateLobId sent by the reinstatement rules request.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyStateLOBId")>
        Private m_CompanyStateLOBId As Int32

        Public Property CompanyStateLOBId() As Int32
            Get
                Return Me.m_CompanyStateLOBId
            End Get
            Set(ByVal value As Int32)
                Me.m_CompanyStateLOBId = value
            End Set
        End Property

    End Class

#End Region


#Region " Response Data "
    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Accounting.CompanyStateLob))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' Only this Name value fixes the wire element, so renaming the field or property leaves
        ''' existing clients working while changing the Name breaks them.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LoadSingleCompanyStateLob")>
        Private m_LoadSingleCompanyStateLob As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Accounting.CompanyStateLob)

        Public Property LoadSingleCompanyStateLob() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Accounting.CompanyStateLob)
            Get
                ' Returns a new empty collection when nothing was assigned or received, so a
                ' missing record shows as a Count of 0 rather than a Nothing reference.
                If m_LoadSingleCompanyStateLob Is Nothing Then
                    m_LoadSingleCompanyStateLob = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Accounting.CompanyStateLob)
                End If
                Return Me.m_LoadSingleCompanyStateLob
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Accounting.CompanyStateLob))
                Me.m_LoadSingleCompanyStateLob = value
            End Set
        End Property

        ''' <summary>
        ''' Serializer hooks for before writing, after writing and after reading; none has a body.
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
    <MessageContract(WrapperName:="LoadSingleCompanyStateLob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadSingleCompanyStateLob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

#End Region


End Namespace
