' Carries a login name and domain to the IsValidDiamondLogin operation and returns one Valid flag.
' The request's callbacks run in the serializer's order. Before writing, blank or whitespace-only
' strings become Nothing so they are left out. After writing on the sender, and after reading on
' the receiver, any Nothing becomes an empty string. As a result neither string is Nothing once a
' serialization pass has finished.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.IsValidDiamondLogin
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        Private m_LoginName As String

        <DataMember(Name:="LoginDomain", EmitDefaultValue:=False)> _
        Private m_LoginDomain As String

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

#Region "Data Contract Serialization Adjustments"


        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' For example, a LoginName of " " is set to Nothing here, so the LoginName element is
            ' not written. LoginDomain is treated the same way on the next line.
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_LoginDomain) Then m_LoginDomain = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Restores the sender's fields after writing. A value that was only whitespace comes
            ' back as an empty string, not its original text.
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A missing element leaves its field Nothing after reading, and this turns it into an
            ' empty string.
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
        End Sub

#End Region
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written and reads back as False by default.
        ''' </summary>
        <DataMember(Name:="Valid", EmitDefaultValue:=False)> _
        Private m_Valid As Boolean

        Public Property Valid() As Boolean
            Set(ByVal Value As Boolean)
                m_Valid = Value
            End Set
            Get
                Return m_Valid
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="IsValidDiamondLogin.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="IsValidDiamondLogin.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
