' Holds one row of client-level EFT token settings: a client id, an interface configuration id and
' two profile identifier strings. Each field is tied to a column by DataField and to a contract
' member by DataMember. Every property setter goes through the inherited SetFieldValue instead of
' assigning the field. The three serialization callbacks work as a set around
' DefaultPaymentProfileId: a blank value is set to Nothing before writing so it is omitted, and
' Nothing becomes String.Empty again after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.EFT
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "EFTTokenClientInfo", Nothing, "client_id", "interfaceconfig_id")>
    <DataFieldMissing("added_date")>
    <Serializable()>
    Public Class EFTTokenClientInfo
        Inherits InsTableObject

#Region "Private Methods"

        ''' <summary>
        ''' Runs just before serialization. The member has EmitDefaultValue:=False, so setting an
        ''' empty or whitespace-only value to Nothing keeps it out of the output; for example "  "
        ''' becomes Nothing and is not written. CustomerProfileId gets no such treatment.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_DefaultPaymentProfileId) Then m_DefaultPaymentProfileId = Nothing
        End Sub

        ''' <summary>
        ''' Puts String.Empty back after writing, so the live object does not keep Nothing. A value
        ''' of "  " therefore comes back as String.Empty, not as its original whitespace.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_DefaultPaymentProfileId Is Nothing Then m_DefaultPaymentProfileId = String.Empty
        End Sub

        ''' <summary>
        ''' An omitted DefaultPaymentProfileId arrives as Nothing, so it is set to String.Empty,
        ''' which matches what OnSerializedMethod leaves behind.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_DefaultPaymentProfileId Is Nothing Then m_DefaultPaymentProfileId = String.Empty
        End Sub

#End Region

#Region "Protected Members"

        ''' <summary>
        ''' ClientId and InterfaceConfigId are the two column names listed in the DataTable
        ''' attribute. With EmitDefaultValue:=False, a zero in either field is left out of
        ''' serialized output.
        ''' </summary>
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
        <DataField("client_id")>
        Protected m_ClientId As Integer
        <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
        <DataField("customer_profile_identifier")>
        Protected m_CustomerProfileId As String
        <DataMember(Name:="DefaultPaymentProfileId", EmitDefaultValue:=False)>
        <DataField("default_payment_profile_identifier")>
        Protected m_DefaultPaymentProfileId As String
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
        <DataField("interfaceconfig_id")>
        Protected m_InterfaceConfigId As Integer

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

        Public Property DefaultPaymentProfileId As String
            Get
                Return m_DefaultPaymentProfileId
            End Get
            Set(value As String)
                SetFieldValue(m_DefaultPaymentProfileId, value, NameOf(DefaultPaymentProfileId), True)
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

#End Region

    End Class
End Namespace
