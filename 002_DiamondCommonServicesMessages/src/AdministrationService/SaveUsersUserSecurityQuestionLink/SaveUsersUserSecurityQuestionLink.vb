' Defines the save call that sends a collection of UsersUserSecurityQuestionLink records and
' returns a Boolean outcome under the name SaveUsersUserSecurityQuestionLink. The request
' collection has no lazy creation, so a caller must assign a collection before adding links. The
' serialization hooks here sit on the request rather than the response, and all three are empty.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.SaveUsersUserSecurityQuestionLink


#Region " Request Data "


    ''' <summary>
    ''' Defines the data required for a SaveUsersUserSecurityQuestionLink object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLink))>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase
        ''' <summary>
        ''' Protected, so derived requests can set it directly. A Nothing collection is omitted from
        ''' the message while an empty one is written as an empty element, so the server can see
        ''' either Nothing or zero entries.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="UsersUserSecurityQuestionLink")> Protected m_UsersUserSecurityQuestionLink As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLink)

        Public Property UsersUserSecurityQuestionLink() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLink)
            Get
                Return Me.m_UsersUserSecurityQuestionLink
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLink))
                Me.m_UsersUserSecurityQuestionLink = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these before writing, after writing and after reading the request;
        ''' none does anything now, so the collection passes through unchanged.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

#End Region


#Region " Response Data "
    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>

    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Administration.UsersUserSecurityQuestionLink))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase
        ''' <summary>
        ''' A False outcome is not written and reads back as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SaveUsersUserSecurityQuestionLink")> Protected m_SaveUsersUserSecurityQuestionLink As Boolean

        Public Property SaveUsersUserSecurityQuestionLink() As Boolean
            Get
                Return Me.m_SaveUsersUserSecurityQuestionLink
            End Get
            Set(ByVal value As Boolean)
                Me.m_SaveUsersUserSecurityQuestionLink = value
            End Set
        End Property
    End Class

#End Region


#Region " Messages "

    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="SaveUsersUserSecurityQuestionLink.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveUsersUserSecurityQuestionLink.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region


End Namespace
