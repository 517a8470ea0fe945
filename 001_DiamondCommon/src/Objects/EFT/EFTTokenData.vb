' Represents a stored EFT payment token record for a client: client id, customer and payment
' profile identifiers, interface configuration id and last four digits. Each field maps to a
' column through DataField and to a contract member through DataMember. The DataTable attribute
' lists client_id, customer_profile_identifier and payment_profile_identifier after the table
' name. Every property setter goes through the inherited SetFieldValue. The serialization
' callbacks treat LastFourDigits and PaymentProfileId together: blanks become Nothing before
' writing, and Nothing becomes String.Empty after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.EFT
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "EFTTokenData", Nothing, "client_id", "customer_profile_identifier", "payment_profile_identifier")>
    <DataFieldMissing("added_date")>
    <Serializable()>
    Public Class EFTTokenData
        Inherits InsTableObject

#Region "Private Methods"

        ''' <summary>
        ''' Empty or whitespace-only strings are set to Nothing so that, with
        ''' EmitDefaultValue:=False, they are left out of the output. CustomerProfileId is not
        ''' touched here, so an empty string in it is still written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_LastFourDigits) Then m_LastFourDigits = Nothing
            If String.IsNullOrWhiteSpace(m_PaymentProfileId) Then m_PaymentProfileId = Nothing
        End Sub

        ''' <summary>
        ''' Puts String.Empty back in both fields once writing is done. A value such as " " is
        ''' therefore normalized to String.Empty by one pass of serialization.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_LastFourDigits Is Nothing Then m_LastFourDigits = String.Empty
            If m_PaymentProfileId Is Nothing Then m_PaymentProfileId = String.Empty
        End Sub

        ''' <summary>
        ''' Members absent from the input deserialize as Nothing. Both are set to String.Empty so
        ''' callers see the same value they would after serializing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_LastFourDigits Is Nothing Then m_LastFourDigits = String.Empty
            If m_PaymentProfileId Is Nothing Then m_PaymentProfileId = String.Empty
        End Sub

#End Region

#Region "Protected Members"

        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        <DataField("client_id")>
        Protected m_ClientId As Integer
        <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
        <DataField("customer_profile_identifier")>
        Protected m_CustomerProfileId As String
        <DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)>
        <DataField("payment_profile_identifier")>
        Protected m_PaymentProfileId As String
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
        <DataField("interfaceconfig_id")>
        Protected m_InterfaceConfigId As Integer
        ''' <summary>
        ''' Mapped to last_four_digits. This class stores whatever string is set and checks neither
        ''' its length nor whether it holds digits.
        ''' </summary>
        <DataMember(Name:="LastFourDigits", EmitDefaultValue:=False)>
        <DataField("last_four_digits")>
        Protected m_LastFourDigits As String

#End Region

#Region "Properties"

        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClientId, value, NameOf(ClientId), True)
            End Set
        End Property

        Public Property CustomerProfileId As String
            Get
                Return m_CustomerProfileId
            End Get
            Set(value As String)
                SetFieldValue(m_CustomerProfileId, value, NameOf(CustomerProfileId), True)
            End Set
        End Property

        Public Property PaymentProfileId As String
            Get
                Return m_PaymentProfileId
            End Get
            Set(value As String)
                SetFieldValue(m_PaymentProfileId, value, NameOf(PaymentProfileId), True)
            End Set
        End Property

        Public Property InterfaceConfigId As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(value As Integer)
                SetFieldValue(m_InterfaceConfigId, value, NameOf(InterfaceConfigId), True)
            End Set
        End Property

        Public Property LastFourDigits As String
            Get
                Return m_LastFourDigits
            End Get
            Set(value As String)
                SetFieldValue(m_LastFourDigits, value, NameOf(LastFourDigits), True)
            End Set
        End Property

#End Region

    End Class
End Namespace
