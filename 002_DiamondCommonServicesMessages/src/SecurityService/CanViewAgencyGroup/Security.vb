' Defines the messages for the CanViewAgencyGroup operation. RequestData carries one user id and
' ResponseData carries one Boolean. Request and Response wrap those bodies by passing them as the
' generic argument of their base classes. A caller fills RequestData, sends it inside Request, and
' reads Success from the ResponseData carried by Response.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.CanViewAgencyGroup

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' With EmitDefaultValue False, an id of 0 is left off the wire, so the receiver cannot tell 0
    ''' from an unset id.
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
    ''' False is not emitted, and an absent Success deserializes back to False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean
    Public Property Success() As Boolean
        Get
            Return Me.m_Success
        End Get
        Set(value As Boolean)
            Me.m_Success = value
        End Set
    End Property
End Class

#End Region

#Region "Message Contract"

<MessageContract(WrapperName:="CanViewAgencyGroup.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="CanViewAgencyGroup.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
