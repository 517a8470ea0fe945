Imports Diamond.Common.Attributes

Namespace Objects.CreditCard
    ''' <summary>
    ''' EmitDefaultValue is False on every member, so a ClientId or Nonce of 0 and a ClientToken of
    ''' Nothing are left out of the serialized data, and the receiver reads them back as 0 and
    ''' Nothing.
    ''' </summary>
    <DataTable("connection_company", "CreditCardTokenStaging", Nothing, "client_id", "nonce")>
    <Serializable>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DebuggerDisplay("Client Id {ClientId} Nonce {Nonce} Client Token {ClientToken}")>
    Public Class CreditCardTokenStaging
        Inherits InsTableObject

        ''' <summary>
        ''' The column name client_id is one of the two column names listed in the DataTable
        ''' attribute on the class; nonce, used by m_Nonce below, is the other.
        ''' </summary>
        <DataField("client_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Protected m_ClientId As Integer

        ''' <summary>
        ''' ClientToken is the only String member, so until a value is set it holds Nothing rather
        ''' than 0.
        ''' </summary>
        <DataField("client_token")>
        <System.Runtime.Serialization.DataMember(Name:="ClientToken", EmitDefaultValue:=False)>
        Protected m_ClientToken As String

        <DataField("nonce")>
        <System.Runtime.Serialization.DataMember(Name:="Nonce", EmitDefaultValue:=False)>
        Protected m_Nonce As Integer

        ''' <summary>
        ''' All three fields stay at their defaults of 0, Nothing and 0, so a new object serializes
        ''' with none of them.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get

            Set(value As Integer)
                ' The getter reads the field directly, while the setter passes the field, the new
                ' value, the property name from NameOf and True to the inherited SetFieldValue2.
                Me.SetFieldValue2(m_ClientId, value, NameOf(ClientId), True)
            End Set
        End Property

        Public Property ClientToken As String
            Get
                Return m_ClientToken
            End Get

            Set(value As String)
                ' Same call pattern as ClientId.
                Me.SetFieldValue2(m_ClientToken, value, NameOf(ClientToken), True)
            End Set
        End Property

        Public Property Nonce As Integer
            Get
                Return m_Nonce
            End Get

            Set(value As Integer)
                ' Same call pattern as ClientId.
                Me.SetFieldValue2(m_Nonce, value, NameOf(Nonce), True)
            End Set
        End Property


    End Class
End Namespace
