' Sends a login name and domain to the IsValidLogin operation and receives a Valid flag. Around
' serialization the request swaps blank strings for Nothing, so that EmitDefaultValue False drops
' them from the message. It then swaps Nothing back to an empty string, both on the sender after
' writing and on the receiver after reading. The response has no callbacks: its single Boolean
' relies on False being the default when the element is absent.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SecurityService.IsValidLogin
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
            ' For example, a LoginDomain of "\t" is only whitespace, so it becomes Nothing and no
            ' LoginDomain element is sent.
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_LoginDomain) Then m_LoginDomain = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' After writing, the sender's copy holds an empty string wherever a value was nulled
            ' above, so whitespace input is permanently replaced by "".
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' The receiver sees an empty string for any login field that was absent from the
            ' message.
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_LoginDomain Is Nothing Then m_LoginDomain = String.Empty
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

        Public Property Valid() As Boolean
            Set(ByVal Value As Boolean)
                m_Valid = Value
            End Set
            Get
                Return m_Valid
            End Get
        End Property
    End Class

    <MessageContract(WrapperName:="IsValidLogin.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="IsValidLogin.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
