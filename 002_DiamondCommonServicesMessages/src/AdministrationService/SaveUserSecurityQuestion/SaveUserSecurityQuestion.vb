' Defines the response and message classes for saving a user security question, with the outcome
' sent as a Boolean under the element name SaveUserSecurityQuestion. The request message is bound
' to its RequestData type through the generic base.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.SaveUserSecurityQuestion


    ''' <summary>
    ''' Message definition for the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Administration.UserSecurityQuestion))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Protected, so derived response classes can set it directly; a False outcome is omitted
        ''' from the message and read back as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SaveUserSecurityQuestion")> Protected m_SaveUserSecurityQuestion As Boolean

        Public Property SaveUserSecurityQuestion() As Boolean
            Get
                Return Me.m_SaveUserSecurityQuestion
            End Get
            Set(ByVal value As Boolean)
                Me.m_SaveUserSecurityQuestion = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveUserSecurityQuestion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Define the normal response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="SaveUserSecurityQuestion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
