' Defines the GetSignedOnUserId messages. RequestData declares no members of its own, and
' ResponseData returns one integer user id.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.GetSignedOnUserId

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub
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
    ''' The wire name comes from Name, not from the field m_Userid, so renaming the field leaves the
    ''' contract unchanged. An id of 0 is omitted and reads back as 0.
    ''' </summary>
    <DataMember(Name:="UserId", EmitDefaultValue:=False)>
    Private m_Userid As Integer
    Public Property UserId() As Integer
        Get
            Return Me.m_Userid
        End Get
        Set(value As Integer)
            Me.m_Userid = value
        End Set
    End Property
End Class

#End Region

#Region "Message Contract"

''' <summary>
''' Request carries a body with no members of its own, so its wrapper name is what identifies this
''' operation's request.
''' </summary>
<MessageContract(WrapperName:="GetSignedOnUserId.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="GetSignedOnUserId.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
