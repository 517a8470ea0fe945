' Carries one client's customer profile identifier and default payment profile identifier, with
' the DataTable and DataField attributes naming the table and columns they belong to. Every setter
' passes its value and property name through the inherited SetFieldValue. The three serialization
' callbacks work together around the data contract: a blank default payment profile identifier is
' turned into Nothing so EmitDefaultValue:=False leaves it out, then set back to an empty string
' after writing and after reading.
Imports Diamond.Common.Attributes

Namespace Objects.CreditCard
    <DataTable("connection_company", "CreditCardTokenClientInfo", Nothing, "client_id", "interfaceconfig_id")>
    <DataFieldMissing("added_date")>
    <Serializable>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CreditCardTokenClientInfo
        Inherits InsTableObject

        ''' <summary>
        ''' The data contract serializes these Protected fields directly, not the properties, so the
        ''' setters do not run during deserialization.
        ''' </summary>
        <DataField("client_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Protected m_ClientId As Integer

        <DataField("customer_profile_identifier")>
        <System.Runtime.Serialization.DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
        Protected m_CustomerProfileId As String

        <DataField("default_payment_profile_identifier")>
        <System.Runtime.Serialization.DataMember(Name:="DefaultPaymentProfileId", EmitDefaultValue:=False)>
        Protected m_DefaultPaymentProfileId As String

        <DataField("interfaceconfig_id")>
        <System.Runtime.Serialization.DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
        Protected m_InterfaceConfigId As Integer


        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get

            Set(value As Integer)
                ' Each setter here follows the same call shape, passing the backing field, the new
                ' value and the property name.
                Me.SetFieldValue(m_ClientId, value, NameOf(ClientId), True)
            End Set
        End Property

        Public Property CustomerProfileId As String
            Get
                Return m_CustomerProfileId
            End Get

            Set(value As String)
                Me.SetFieldValue(m_CustomerProfileId, value, NameOf(CustomerProfileId), True)
            End Set
        End Property

        Public Property DefaultPaymentProfileId As String
            Get
                Return m_DefaultPaymentProfileId
            End Get

            Set(value As String)
                Me.SetFieldValue(m_DefaultPaymentProfileId, value, NameOf(DefaultPaymentProfileId), True)
            End Set
        End Property

        Public Property InterfaceConfigId As Integer
            Get
                Return m_InterfaceConfigId
            End Get

            Set(value As Integer)
                Me.SetFieldValue(m_InterfaceConfigId, value, NameOf(InterfaceConfigId), True)
            End Set
        End Property


        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' EmitDefaultValue:=False only omits Nothing, not an empty string, so a value such as
            ' "  " is first turned into Nothing to keep it out of the output.
            If String.IsNullOrWhiteSpace(m_DefaultPaymentProfileId) Then m_DefaultPaymentProfileId = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Restores the empty string after writing, so a blank such as "  " comes out of a
            ' serialization round as "" rather than Nothing.
            If m_DefaultPaymentProfileId Is Nothing Then m_DefaultPaymentProfileId = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' An omitted member leaves the field Nothing after reading; this matches the empty
            ' string that OnSerializedMethod restores.
            If m_DefaultPaymentProfileId Is Nothing Then m_DefaultPaymentProfileId = String.Empty
        End Sub

    End Class
End Namespace
