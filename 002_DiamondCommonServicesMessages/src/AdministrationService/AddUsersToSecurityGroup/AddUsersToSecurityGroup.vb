' Defines the request and response for adding users to a security group. RequestData pairs the
' group id with a collection of DiamondUsers, Request and Response are the message contracts
' around the two payloads, and ResponseData reports the outcome as one Boolean. The KnownType
' entry on RequestData lets the serializer accept DiamondUsers items inside the collection.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.AddUsersToSecurityGroup
    <DataContract()>
    <System.Runtime.Serialization.KnownType(
        GetType(Diamond.Common.Objects.Administration.DiamondUsers))>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' Not written when 0, so the receiver cannot tell an explicit 0 from a missing id.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SecurityGroupId")>
        Private m_SecurityGroupId As Integer
        Public Property SecurityGroupId As Integer
            Get
                Return m_SecurityGroupId
            End Get
            Set(Value As Integer)
                m_SecurityGroupId = Value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="Users")>
        Private m_Users As InsCollection(Of Diamond.Common.Objects.Administration.DiamondUsers)
        Public Property Users As InsCollection(Of Diamond.Common.Objects.Administration.DiamondUsers)
            Get
                ' Never returns Nothing: a missing or unset list becomes an empty InsCollection on
                ' first read, which lets callers Add to Users without creating it first.
                If m_Users Is Nothing Then m_Users = New InsCollection(Of Diamond.Common.Objects.Administration.DiamondUsers)
                Return m_Users
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Administration.DiamondUsers))
                m_Users = Value
            End Set
        End Property

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' A False result is omitted on the wire and restored as False by default, so only True is
        ''' ever written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(Value As Boolean)
                m_Success = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="AddUsersToSecurityGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="AddUsersToSecurityGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
