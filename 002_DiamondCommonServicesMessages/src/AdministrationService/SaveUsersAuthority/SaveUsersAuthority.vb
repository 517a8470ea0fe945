' Defines the WCF messages for saving a user's authority. The request carries one UsersAuthority
' object, and the response returns a Success flag. Request and Response wrap these data classes
' through the generic base types under SaveUsersAuthority wrapper names.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveUsersAuthority

    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The type UsersAuthority resolves through the imported Administration namespace. A
        ''' Nothing value is left out of the message and arrives as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UsersAuthority", EmitDefaultValue:=False)>
        Private m_UsersAuthority As UsersAuthority
        Public Property UsersAuthority() As UsersAuthority
            Get
                Return m_UsersAuthority
            End Get
            Set(value As UsersAuthority)
                m_UsersAuthority = value
            End Set
        End Property
    End Class

    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is not written and reads back as False, so only True is actually carried
        ''' in the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveUsersAuthority.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveUsersAuthority.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
