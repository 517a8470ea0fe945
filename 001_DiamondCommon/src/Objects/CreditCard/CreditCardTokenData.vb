' Carries one stored card token: the client, the customer and payment profile identifiers, the
' interface configuration, and card display data such as last four digits, expiry month and year,
' card type and cardholder name. The DataTable attribute lists client_id,
' customer_profile_identifier and payment_profile_identifier after the table name, and each field
' carries its column name. Setters go through the inherited SetFieldValue. The serialization
' callbacks normalize only LastFourDigits and PaymentProfileId: blanks become Nothing so they are
' omitted while writing, and Nothing becomes an empty string after writing and after reading.
Imports Diamond.Common.Attributes

Namespace Objects.CreditCard
    <DataTable("connection_company", "CreditCardTokenData", Nothing, "client_id", "customer_profile_identifier", "payment_profile_identifier")>
    <DataFieldMissing("added_date")>
    <Serializable>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CreditCardTokenData
        Inherits InsTableObject

        ''' <summary>
        ''' With EmitDefaultValue:=False an Integer of 0 is left out of the output and reads back as
        ''' 0, so a zero id or month survives a round trip unchanged.
        ''' </summary>
        <DataField("client_id")>
        <System.Runtime.Serialization.DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        Protected m_ClientId As Integer

        ''' <summary>
        ''' Not handled by the callbacks: Nothing is omitted and stays Nothing after reading, while
        ''' an empty string is written out as is.
        ''' </summary>
        <DataField("customer_profile_identifier")>
        <System.Runtime.Serialization.DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
        Protected m_CustomerProfileId As String

        ''' <summary>
        ''' Part of the listed DataTable columns together with client_id and
        ''' customer_profile_identifier; the callbacks make a blank value "" rather than Nothing on
        ''' this object.
        ''' </summary>
        <DataField("payment_profile_identifier")>
        <System.Runtime.Serialization.DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)>
        Protected m_PaymentProfileId As String

        <DataField("interfaceconfig_id")>
        <System.Runtime.Serialization.DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
        Protected m_InterfaceConfigId As Integer

        ''' <summary>
        ''' Normalized by the callbacks like PaymentProfileId, so "   " is omitted when written and
        ''' reads back as "".
        ''' </summary>
        <DataField("last_four_digits")>
        <System.Runtime.Serialization.DataMember(Name:="LastFourDigits", EmitDefaultValue:=False)>
        Protected m_LastFourDigits As String

        ''' <summary>
        ''' Stored as a plain Integer with no range check here, so 0 or 13 is accepted by the setter
        ''' as far as this class shows.
        ''' </summary>
        <DataField("expiration_month")>
        <System.Runtime.Serialization.DataMember(Name:="ExpirationMonth", EmitDefaultValue:=False)>
        Protected m_ExpirationMonth As Integer

        <DataField("expiration_year")>
        <System.Runtime.Serialization.DataMember(Name:="ExpirationYear", EmitDefaultValue:=False)>
        Protected m_ExpirationYear As Integer

        <DataField("creditcardtype_id")>
        <System.Runtime.Serialization.DataMember(Name:="CreditCardTypeId", EmitDefaultValue:=False)>
        Protected m_CreditCardTypeId As Integer

        ''' <summary>
        ''' Like CustomerProfileId, a blank cardholder name is not normalized, so Nothing and ""
        ''' stay distinct across serialization.
        ''' </summary>
        <DataField("cardholder_name")>
        <System.Runtime.Serialization.DataMember(Name:="CardholderName", EmitDefaultValue:=False)>
        Protected m_CardholderName As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get

            Set(value As Integer)
                ' Each setter hands the backing field, the new value and its property name to the
                ' inherited SetFieldValue.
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

        Public Property PaymentProfileId As String
            Get
                Return m_PaymentProfileId
            End Get

            Set(value As String)
                Me.SetFieldValue(m_PaymentProfileId, value, NameOf(PaymentProfileId), True)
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

        Public Property LastFourDigits As String
            Get
                Return m_LastFourDigits
            End Get

            Set(value As String)
                Me.SetFieldValue(m_LastFourDigits, value, NameOf(LastFourDigits), True)
            End Set
        End Property

        Public Property ExpirationMonth As Integer
            Get
                Return m_ExpirationMonth
            End Get

            Set(value As Integer)
                Me.SetFieldValue(m_ExpirationMonth, value, NameOf(ExpirationMonth), True)
            End Set
        End Property

        Public Property ExpirationYear As Integer
            Get
                Return m_ExpirationYear
            End Get

            Set(value As Integer)
                Me.SetFieldValue(m_ExpirationYear, value, NameOf(ExpirationYear), True)
            End Set
        End Property

        Public Property CreditCardTypeId As Integer
            Get
                Return m_CreditCardTypeId
            End Get

            Set(value As Integer)
                Me.SetFieldValue(m_CreditCardTypeId, value, NameOf(CreditCardTypeId), True)
            End Set
        End Property

        Public Property CardholderName As String
            Get
                Return m_CardholderName
            End Get

            Set(value As String)
                Me.SetFieldValue(m_CardholderName, value, NameOf(CardholderName), True)
            End Set
        End Property

        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Runs before writing; EmitDefaultValue:=False omits only Nothing, so whitespace-only
            ' values are first set to Nothing.
            If String.IsNullOrWhiteSpace(m_LastFourDigits) Then m_LastFourDigits = Nothing
            If String.IsNullOrWhiteSpace(m_PaymentProfileId) Then m_PaymentProfileId = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Puts back an empty string after writing, so the object is left with "" where it held
            ' blanks or Nothing before serializing.
            If m_LastFourDigits Is Nothing Then m_LastFourDigits = String.Empty
            If m_PaymentProfileId Is Nothing Then m_PaymentProfileId = String.Empty
        End Sub

        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Members absent from the input leave these fields Nothing; this makes them "" to
            ' match the state after writing.
            If m_LastFourDigits Is Nothing Then m_LastFourDigits = String.Empty
            If m_PaymentProfileId Is Nothing Then m_PaymentProfileId = String.Empty
        End Sub

    End Class


End Namespace
