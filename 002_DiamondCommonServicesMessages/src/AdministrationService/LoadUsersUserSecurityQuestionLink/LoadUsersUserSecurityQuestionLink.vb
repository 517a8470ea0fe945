' Defines the call that loads the UsersUserSecurityQuestionLink records for one user given by
' UsersId. The response returns them as a collection whose wire element is named
' LoadUsersUserSecurityQuestionLink while the property is UsersUserSecurityQuestionLink. The
' getter does no lazy creation, so callers must handle Nothing when no element arrives.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadUsersUserSecurityQuestionLink
    ''' <summary>
    ''' Defines the data required for a LoadUsersUserSecurityQuestionLink object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase
        ''' <summary>
        ''' A UsersId of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="UsersId")> Private m_UsersId As Int32

        Public Property UsersId() As Int32
            Get
                Return Me.m_UsersId
            End Get
            Set(ByVal value As Int32)
                Me.m_UsersId = value
            End Set
        End Property
    End Class


    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLink))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' The other side must match this DataMember name, not the field or property name; a
        ''' Nothing collection is omitted, an empty one is sent as an empty element.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LoadUsersUserSecurityQuestionLink")> Private m_UsersUserSecurityQuestionLink As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLink)

        Public Property UsersUserSecurityQuestionLink() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLink)
            Get
                Return Me.m_UsersUserSecurityQuestionLink
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLink))
                Me.m_UsersUserSecurityQuestionLink = value
            End Set
        End Property

        ''' <summary>
        ''' Serializer hooks for before writing, after writing and after reading; each is empty, so
        ''' they change nothing at present.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class
    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="LoadUsersUserSecurityQuestionLink.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    ''' <summary>
    ''' Define the normal response
    ''' </summary>
    <MessageContract(WrapperName:="LoadUsersUserSecurityQuestionLink.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
