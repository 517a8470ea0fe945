' Defines the messages for getting a DiamondSecurityToken for a numeric user id. RequestData
' carries the id, a BusinessInterfaceSourceType and a ForComposer flag. Its three serialization
' hooks have empty bodies, so every member travels under the plain EmitDefaultValue False rule.
' ResponseData returns a password-change flag, a DiamondSecurityToken and a trusted token string,
' and Request and Response wrap each side under GetDiamTokenForUsersId wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace LoginService.GetDiamTokenForUsersId
    ''' <summary> Request Data </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary> Member Accessor: UsersId </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Private m_UsersId As Integer
        ''' <summary>
        ''' A UsersId of 0 is not written and the receiver reads 0, so 0 cannot be told apart from
        ''' an unset id.
        ''' </summary>
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set
                m_UsersId = Value
            End Set
        End Property


        ''' <summary> Member Accessor: businessInterfaceSourceId </summary>
        <DataMember(Name:="BusinessInterfaceSourceId", EmitDefaultValue:=False)>
        Private m_BusinessInterfaceSourceId As Enums.Security.BusinessInterfaceSourceType
        ''' <summary>
        ''' An enum value whose underlying number is 0 is not written.
        ''' </summary>
        Public Property BusinessInterfaceSourceId() As Enums.Security.BusinessInterfaceSourceType
            Get
                Return m_BusinessInterfaceSourceId
            End Get
            Set
                m_BusinessInterfaceSourceId = Value
            End Set
        End Property

        ''' <summary> Member Accessor: For Composer </summary>
        <DataMember(Name:="ForComposer", EmitDefaultValue:=False)>
        Private m_ForComposer As Boolean
        ''' <summary>
        ''' Only True is written; False arrives as the default.
        ''' </summary>
        Public Property ForComposer() As Boolean
            Get
                Return m_ForComposer
            End Get
            Set
                m_ForComposer = Value
            End Set
        End Property


        ''' <summary>
        ''' The hooks take no action, so nothing is nulled before writing or filled in after
        ''' reading; absent members arrive as 0, False or Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' Has no hooks; unset members are omitted and read back as their defaults.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary> Member Accessor: The user needs to change their password </summary>
        <DataMember(Name:="PasswordMustBeChanged", EmitDefaultValue:=False)>
        Private m_PasswordMustBeChanged As Boolean
        ''' <summary>
        ''' False is not written; a missing element reads False.
        ''' </summary>
        Public Property PasswordMustBeChanged() As Boolean
            Get
                Return m_PasswordMustBeChanged
            End Get
            Set
                m_PasswordMustBeChanged = Value
            End Set
        End Property

        ''' <summary> Member Accessor: DiamondSecurityToken </summary>
        <DataMember(Name:="DiamondSecurityToken", EmitDefaultValue:=False)>
        Private m_DiamondSecurityToken As DiamondSecurityToken
        ''' <summary>
        ''' A Nothing token is omitted and arrives as Nothing.
        ''' </summary>
        Public Property DiamondSecurityToken() As DiamondSecurityToken
            Get
                Return m_DiamondSecurityToken
            End Get
            Set
                m_DiamondSecurityToken = Value
            End Set
        End Property

        ''' <summary> Member Accessor: DiamondTrustedSecurityToken </summary>
        <DataMember(Name:="DiamondTrustedSecurityToken", EmitDefaultValue:=False)>
        Private m_DiamondTrustedSecurityToken As String
        ''' <summary>
        ''' Not normalized: Nothing is omitted and stays Nothing on the receiver, while an empty
        ''' string is written.
        ''' </summary>
        Public Property DiamondTrustedSecurityToken() As String
            Get
                Return m_DiamondTrustedSecurityToken
            End Get
            Set
                m_DiamondTrustedSecurityToken = Value
            End Set
        End Property

    End Class

    ''' <summary> Class Request GetDiamTokenForUsersId Message </summary>
    <MessageContract(WrapperName:="GetDiamTokenForUsersId.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    ''' <summary>Class Response GetDiamTokenForUsersId Message </summary>
    <MessageContract(WrapperName:="GetDiamTokenForUsersId.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
