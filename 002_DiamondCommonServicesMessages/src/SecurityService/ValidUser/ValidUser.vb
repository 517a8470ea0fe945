' Carries a login name, domain and application name, plus a user id and a login error code, to the
' ValidUser operation. The response returns a Valid flag with its own UsersId and LoginError. Only
' the request has callbacks, and they cover its three strings. Before writing, blank or
' whitespace-only text becomes Nothing so EmitDefaultValue False drops it. After writing and after
' reading, Nothing becomes an empty string. The Integer and Boolean members on both sides omit 0
' and False and read those same defaults back when absent.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.ValidUser
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Blank text never reaches the wire, and an absent element arrives as an empty string. The
        ''' same rule applies to LoginDomain and Application.
        ''' </summary>
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Private m_LoginName As String

        <DataMember(Name:="LoginDomain", EmitDefaultValue:=False)> _
        Private m_LoginDomain As String

        ''' <summary>
        ''' Declared with brackets in its property because Application is a reserved word in Visual
        ''' Basic.
        ''' </summary>
        <DataMember(Name:="Application", EmitDefaultValue:=False)> _
        Private m_Application As String

        ''' <summary>
        ''' A UsersId of 0 is not written and reads back as 0.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer

        ''' <summary>
        ''' A LoginError of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="LoginError", EmitDefaultValue:=False)> _
        Private m_LoginError As Integer

        Public Property LoginName() As String
            Set(ByVal Value As String)
                m_LoginName = Value
            End Set
            Get
                Return m_LoginName
            End Get
        End Property

        Public Property LoginDomain() As String
            Set(ByVal Value As String)
                m_LoginDomain = Value
            End Set
            Get
                Return m_LoginDomain
            End Get
        End Property

        Public Property [Application]() As String
            Set(ByVal Value As String)
                m_Application = Value
            End Set
            Get
                Return m_Application
            End Get
        End Property

        Public Property UsersId() As Integer
            Set(ByVal Value As Integer)
                m_UsersId = Value
            End Set
            Get
                Return m_UsersId
            End Get
        End Property

        Public Property LoginError() As Integer
            Set(ByVal Value As Integer)
                m_LoginError = Value
            End Set
            Get
                Return m_LoginError
            End Get
        End Property

#Region "Data Contract Serialization Adjustments"


        ''' <summary>
        ''' For example, an Application of " " becomes Nothing and no Application element is sent.
        ''' LoginName and LoginDomain follow the same rule.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_LoginDomain) Then m_LoginDomain = Nothing
            If String.IsNullOrWhiteSpace(m_Application) Then m_Application = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' After writing, the sender's three strings hold an empty string wherever they were
            ' Nothing, so whitespace input is now "".
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
            If m_Application Is Nothing Then m_Application = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' After reading, any of the three strings missing from the message becomes an empty
            ' string instead of Nothing.
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
            If m_Application Is Nothing Then m_Application = String.Empty
        End Sub

#End Region
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted and reads back as False.
        ''' </summary>
        <DataMember(Name:="Valid", EmitDefaultValue:=False)> _
        Private m_Valid As Boolean

        ''' <summary>
        ''' A UsersId of 0 is left out and reads back as 0. This member is separate from the
        ''' request's UsersId.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer

        ''' <summary>
        ''' A LoginError of 0 is not written and reads back as 0, so a zero code and an absent one
        ''' look alike to the receiver.
        ''' </summary>
        <DataMember(Name:="LoginError", EmitDefaultValue:=False)> _
        Private m_LoginError As Integer

        Public Property Valid() As Boolean
            Set(ByVal Value As Boolean)
                m_Valid = Value
            End Set
            Get
                Return m_Valid
            End Get
        End Property

        Public Property UsersId() As Integer
            Set(ByVal Value As Integer)
                m_UsersId = Value
            End Set
            Get
                Return m_UsersId
            End Get
        End Property

        Public Property LoginError() As Integer
            Set(ByVal Value As Integer)
                m_LoginError = Value
            End Set
            Get
                Return m_LoginError
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="ValidUser.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidUser.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
