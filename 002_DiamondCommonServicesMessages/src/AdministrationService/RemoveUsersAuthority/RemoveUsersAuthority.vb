' Defines the messages for removing one user authority: RequestData carries the UsersAuthority
' record to remove, wrapped by Request, and ResponseData reports the outcome as a Boolean, wrapped
' by Response. Neither data class declares a constructor, so both fields start as their type
' defaults.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.RemoveUsersAuthority

    <DataContract(), KnownType(GetType(UsersAuthority))> _
    Public Class RequestData : Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' No initializer: the record is Nothing until set, and a Nothing record is left out of the
        ''' message.
        ''' </summary>
        <DataMember(Name:="UsersAuthorityRecord", EmitDefaultValue:=False)> _
        Private m_UsersAuthorityRecord As UsersAuthority

#End Region

#Region "Properties"

        Public Property UsersAuthorityRecord() As UsersAuthority
            Get
                Return m_UsersAuthorityRecord
            End Get
            Set(ByVal value As UsersAuthority)
                m_UsersAuthorityRecord = value
            End Set
        End Property

#End Region


    End Class
    <DataContract(), KnownType(GetType(UsersAuthority))> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' False is the default and, with EmitDefaultValue False, is not written; a receiver reads
        ''' a missing Success as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

#End Region

#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class
    <System.ServiceModel.MessageContract(WrapperName:="RemoveUsersAuthority.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="RemoveUsersAuthority.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.New()
        End Sub
    End Class

End Namespace
