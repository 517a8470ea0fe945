' Takes a client id and policy sequence from a Client when built and exposes them only through
' getters, as data-contract members for serialization. With no setters, the values come from the
' constructor or from deserialization.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects

<Serializable()> _
<Definition("Client object")> _
<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(Objects.Contact))> _
<KnownType(GetType(Diamond.Common.Enums.StatusCode))> _
Public Class ReadOnlyClient
    Inherits Objects.InsObject

    ''' <summary>
    ''' The client argument must not be Nothing, since its members are read at once; there is no
    ''' parameterless constructor to fall back on.
    ''' </summary>
    Public Sub New(ByVal client As Client)
        MyBase.New()
        Me.m_ClientId = client.ClientId
        Me.m_PolicySequence = client.PolicySequence
    End Sub

#Region " Properties "

    ''' Client Id
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
    Protected m_ClientId As IdValue
    ''' <summary>
    ''' Creates an empty IdValue on first read when none is held, e.g. after deserializing input
    ''' that omitted ClientId, so this getter never returns Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property ClientId() As IdValue
        Get
            If (m_ClientId Is Nothing) Then m_ClientId = New IdValue
            Return m_ClientId
        End Get
    End Property

    ''' Client Sequence
    <DataMember(Name:="PolicySequence", EmitDefaultValue:=False)> _
    Protected m_PolicySequence As Integer
    Public ReadOnly Property PolicySequence() As Integer
        Get
            Return m_PolicySequence
        End Get
    End Property

#End Region


End Class

End Namespace
