' Messages that ask for users by SystemEmailType and return them as a List of User objects. The
' list has a plain getter and setter, so it is Nothing until it is assigned or read from a message
' that contains it.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.LoadAvailableUserList

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

    ''' <summary>
    ''' Nothing stores the enum's zero value, and zero is omitted from the message, so an unset type
    ''' reaches the reader as zero.
    ''' </summary>
    <DataMember(Name:="SystemEmailTypeId", EmitDefaultValue:=False)>
    Private m_SystemEmailTypeId As Diamond.Common.Enums.SystemEmail.SystemEmailType = Nothing

#End Region

#Region " Base Class Support "

#End Region

#Region " Property Routines "

    Public Property SystemEmailTypeId() As Diamond.Common.Enums.SystemEmail.SystemEmailType
        Get
            Return m_SystemEmailTypeId
        End Get
        Set(ByVal Value As Diamond.Common.Enums.SystemEmail.SystemEmailType)
            m_SystemEmailTypeId = Value
        End Set
    End Property

#End Region

#Region " Methods "

#End Region


End Class

''' <summary>
''' KnownType registers User so the serializer can read the list's elements.
''' </summary>
<DataContract(),
 KnownType(GetType(Diamond.Common.Objects.User))>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    <DataMember(Name:="Users", EmitDefaultValue:=False)>
    Private m_Users As List(Of Objects.User) = Nothing

#End Region

#Region " Base Class Support "

#End Region

#Region " Property Routines "

    ''' <summary>
    ''' Unlike the lazily created collections in the other messages, this getter does not create a
    ''' list, so callers check for Nothing.
    ''' </summary>
    Public Property Users() As List(Of Objects.User)
        Get
            Return m_Users
        End Get
        Set(ByVal Value As List(Of Objects.User))
            m_Users = Value
        End Set
    End Property

#End Region


End Class

<MessageContract(WrapperName:="LoadAvailableUserList.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Methods "

#End Region

End Class

<MessageContract(WrapperName:="LoadAvailableUserList.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Methods "

#End Region


End Class

End Namespace
