' Defines the messages for getting an encrypted token string from a login name and password.
' RequestData carries the credentials, an Originator string, a BusinessInterfaceSourceType and a
' ForComposer flag. Its hooks leave any of the three strings out of the message when blank, while
' keeping each at String.Empty rather than Nothing after a write or a read. ResponseData applies
' the same rule to its SecurityToken string, which is returned here as a plain string rather than
' a DiamondSecurityToken. Request and Response wrap each side under
' GetEncryptedUsernameToken_Request and GetEncryptedUsernameToken_Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace LoginService.GetEncryptedUsernameToken
    ''' <summary>
    ''' Class Request: GetRequest
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub


        ''' <summary>
        ''' Blank or Nothing values are not written; after reading, an absent value is String.Empty.
        ''' </summary>
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Private m_LoginName As String
        ''' <summary> Member Accessor: LoginName </summary>
        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set
                m_LoginName = Value
            End Set
        End Property

        ''' <summary> Member Accessor: Password </summary>
        <DataMember(Name:="Password", EmitDefaultValue:=False)> _
        Private m_Password As String
        Public Property Password() As String
            Get
                Return m_Password
            End Get
            Set
                m_Password = Value
            End Set
        End Property

        ''' <summary> Member Accessor: Originator </summary>
        <DataMember(Name:="Originator", EmitDefaultValue:=False)> _
        Private m_Originator As String
        ''' <summary>
        ''' Follows the same blank-to-omitted and absent-to-String.Empty rule as LoginName and
        ''' Password.
        ''' </summary>
        Public Property Originator() As String
            Get
                Return m_Originator
            End Get
            Set
                m_Originator = Value
            End Set
        End Property

        ''' <summary> Member Accessor: businessInterfaceSourceId </summary>
        <DataMember(Name:="BusinessInterfaceSourceId", EmitDefaultValue:=False)> _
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
        <DataMember(Name:="ForComposer", EmitDefaultValue:=False)> _
        Private m_ForComposer As Boolean
        ''' <summary>
        ''' Only True is written.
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
        ''' Example: LoginName "ann", Password "" and Originator Nothing send only LoginName; the
        ''' other two elements are left out.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (String.IsNullOrWhiteSpace(m_LoginName)) Then
                m_LoginName = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Password)) Then
                m_Password = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Originator)) Then
                m_Originator = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Restores Nothing to String.Empty for all three strings once the write is done, so code
        ''' that expects strings can use the object again.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_LoginName Is Nothing) Then
                m_LoginName = String.Empty
            End If
            If (m_Password Is Nothing) Then
                m_Password = String.Empty
            End If
            If (m_Originator Is Nothing) Then
                m_Originator = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' Fills in String.Empty for any of the three elements the message lacked.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_LoginName Is Nothing) Then
                m_LoginName = String.Empty
            End If
            If (m_Password Is Nothing) Then
                m_Password = String.Empty
            End If
            If (m_Originator Is Nothing) Then
                m_Originator = String.Empty
            End If
        End Sub
    End Class


    ''' <summary>
    ''' Class Response: GetResponse
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary> Member Accessor: PasswordMustBeChanged </summary>
        <DataMember(Name:="PasswordMustBeChanged", EmitDefaultValue:=False)> _
        Protected m_PasswordMustBeChanged As Boolean
        ''' <summary>
        ''' The backing fields here are Protected, so a derived class can change them without going
        ''' through the properties.
        ''' </summary>
        Public Property PasswordMustBeChanged() As Boolean
            Get
                Return m_PasswordMustBeChanged
            End Get
            Set
                m_PasswordMustBeChanged = Value
            End Set
        End Property

        ''' <summary> Member Accessor: SecurityToken </summary>
        <DataMember(Name:="SecurityToken", EmitDefaultValue:=False)> _
        Protected m_SecurityToken As String
        ''' <summary>
        ''' Returned as a plain string; blank values are not written and read back as String.Empty.
        ''' </summary>
        Public Property SecurityToken() As String
            Get
                Return m_SecurityToken
            End Get
            Set
                m_SecurityToken = Value
            End Set
        End Property

        ''' <summary>
        ''' Nulls a blank SecurityToken so it is left out of the reply.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (String.IsNullOrWhiteSpace(m_SecurityToken)) Then
                m_SecurityToken = Nothing
            End If
        End Sub
        ''' <summary>
        ''' Puts String.Empty back after the write.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_SecurityToken Is Nothing) Then
                m_SecurityToken = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' A reply without a SecurityToken element yields String.Empty, not Nothing, so a missing
        ''' token reads as an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_SecurityToken Is Nothing) Then
                m_SecurityToken = String.Empty
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Class Request GetRequest Message
    ''' </summary>
    <MessageContract(WrapperName:="GetEncryptedUsernameToken_Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    ''' <summary>
    ''' Class Response GetResponse Message
    ''' </summary>
    <MessageContract(WrapperName:="GetEncryptedUsernameToken_Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
