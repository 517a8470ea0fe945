' Defines the GetUserAgency messages. The request carries one user id and the response returns one
' UserAgency object, each wrapped in a message contract with its own wrapper name.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.GetUserAgency

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' A user id of 0 is not written, and the receiver reads the absent member as 0.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Private m_UsersId As Integer
    Public Property UsersId() As Integer
        Get
            Return Me.m_UsersId
        End Get
        Set(value As Integer)
            Me.m_UsersId = value
        End Set
    End Property
End Class

#End Region

#Region "Response Message"

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Nothing is omitted and comes back as Nothing. This member has no lazy creation and no
    ''' callback.
    ''' </summary>
    <DataMember(Name:="Agency", EmitDefaultValue:=False)>
    Private m_Agency As Diamond.Common.Objects.UserAgency
    Public Property Agency() As Diamond.Common.Objects.UserAgency
        Get
            Return Me.m_Agency
        End Get
        Set(value As Diamond.Common.Objects.UserAgency)
            Me.m_Agency = value
        End Set
    End Property
End Class

#End Region

#Region "Message Contract"

''' <summary>
''' The wrapper name pairs this request with the GetUserAgency.Response wrapper below.
''' </summary>
<MessageContract(WrapperName:="GetUserAgency.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="GetUserAgency.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
