' Defines the messages for loading user records by user ID: RequestData carries the ID inside
' Request, and ResponseData returns matching Users records inside Response. Both data members use
' EmitDefaultValue False, so an ID of 0 or a Nothing collection is not written to the message.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadvUser

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub


#Region " Data Members "

        ''' <summary>
        ''' A UserID of 0 is omitted from the message and read back as 0 by the receiver.
        ''' </summary>
        <DataMember(Name:="UserID", EmitDefaultValue:=False)> _
        Private m_UserID As Integer = 0

#End Region


#Region " Properties "

        Public Property UserID() As Integer
            Get
                Return m_UserID
            End Get
            Set(ByVal value As Integer)
                m_UserID = value
            End Set
        End Property

#End Region


    End Class


    <DataContract(), KnownType(GetType(Users))>
    Public Class ResponseData : Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub


#Region " Data Members "

        ''' <summary>
        ''' Starts empty so senders can add records directly; KnownType on the class lets the
        ''' serializer handle Users items.
        ''' </summary>
        <DataMember(Name:="vUsersRecords", EmitDefaultValue:=False)> _
        Private m_vUsersRecords As New InsCollection(Of Users)

#End Region


#Region " Properties "

        Public Property vUsersRecords() As InsCollection(Of Users)
            Get
                Return m_vUsersRecords
            End Get
            Set(ByVal value As InsCollection(Of Users))
                m_vUsersRecords = value
            End Set
        End Property

#End Region


    End Class


    <System.ServiceModel.MessageContract(WrapperName:="LoadvUser.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadvUser.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
