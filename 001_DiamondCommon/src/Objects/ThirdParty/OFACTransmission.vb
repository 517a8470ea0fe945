' Holds one OFAC transmission record. Each protected field carries a DataField column name and a
' DataMember contract name. The public properties read those fields directly and write them
' through the inherited SetFieldValue. Every DataMember here uses EmitDefaultValue:=False. The
' hooks at the end therefore turn blank strings into Nothing just before a DataContractSerializer
' write, and turn them back into String.Empty after the write and after a read. In memory, callers
' see empty text rather than Nothing.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "OFACTransmission")>
    <DataTable("Connection_Company", "OFACTransmission", "ofactransmission_id", "ofactransmission_id")>
    Public Class OFACTransmission
        Inherits InsInterfaceTransmissionTableObject

#Region "Private Variables"

        ''' <summary>
        ''' This field is not created up front. While it is still Nothing, EmitDefaultValue:=False
        ''' leaves it out of the serialized output.
        ''' </summary>
        <DataField("ofactransmission_id")> <DataMember(Name:="OFACTransmissionId", EmitDefaultValue:=False)> Protected m_OFACTransmissionId As IdValue
        ''' <summary>
        ''' An Integer of 0 equals its default, so it is omitted when writing and reads back as the
        ''' same 0. The other Integer ids and a False IsMatch behave the same way.
        ''' </summary>
        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimpayee_id")> <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> Protected m_ClaimPayeeId As Integer
        <DataField("checkitem_id")> <DataMember(Name:="CheckItemId", EmitDefaultValue:=False)> Protected m_CheckItemId As Integer
        <DataField("name_id")> <DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As Integer
        <DataField("address_id")> <DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As Integer
        ''' <summary>
        ''' The String.Empty initializer only applies to objects built with New. The
        ''' DataContractSerializer does not run field initializers when it reads, which is why
        ''' OnDeserializedMethod resets missing strings.
        ''' </summary>
        <DataField("transaction_identifier")> <DataMember(Name:="TransactionIdentifier", EmitDefaultValue:=False)> Protected m_TransactionIdentifier As String = String.Empty
        <DataField("is_match")> <DataMember(Name:="IsMatch", EmitDefaultValue:=False)> Protected m_IsMatch As Boolean
        ''' <summary>
        ''' The serialization hooks below do not touch EOPProcessDate, so the InsDateTime value is
        ''' handed to the serializer as it is.
        ''' </summary>
        <DataField("eop_process_date")> <DataMember(Name:="EOPProcessDate", EmitDefaultValue:=False)> Protected m_EOPProcessDate As InsDateTime
        <DataField("ordered_name")> <DataMember(Name:="OrderedName", EmitDefaultValue:=False)> Protected m_OrderedName As String = String.Empty
        <DataField("ordered_address")> <DataMember(Name:="OrderedAddress", EmitDefaultValue:=False)> Protected m_OrderedAddress As String = String.Empty

#End Region

#Region "Public Properties"
        Public Property OFACTransmissionId() As IdValue
            Get
                ' Because the getter creates the value lazily, it never returns Nothing. Reading
                ' it also leaves a non-Nothing IdValue in the field, and that value is then
                ' emitted on serialization.
                If (m_OFACTransmissionId Is Nothing) Then m_OFACTransmissionId = New IdValue
                Return m_OFACTransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_OFACTransmissionId, value, "OFACTransmissionId", True)
            End Set
        End Property

        ''' <summary>
        ''' The five foreign-key Integer properties are Overridable, so a derived class can replace
        ''' their get and set. The other properties are not Overridable.
        ''' </summary>
        Public Overridable Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Overridable Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Overridable Property CheckItemId() As Integer
            Get
                Return m_CheckItemId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CheckItemId, value, "CheckItemId", True)
            End Set
        End Property

        Public Overridable Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_NameId, value, "NameId", True)
            End Set
        End Property

        Public Overridable Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AddressId, value, "AddressId", True)
            End Set
        End Property

        Public Property TransactionIdentifier() As String
            Get
                Return m_TransactionIdentifier
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TransactionIdentifier, value, "TransactionIdentifier", True)
            End Set
        End Property

        Public Property IsMatch() As Boolean
            Get
                Return m_IsMatch
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_IsMatch, value, "IsMatch", True)
            End Set
        End Property

        Public Property EOPProcessDate() As InsDateTime
            Get
                Return m_EOPProcessDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_EOPProcessDate, value, "EOPProcessDate", True)
            End Set
        End Property

        Public Property OrderedName() As String
            Get
                Return m_OrderedName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_OrderedName, value, "OrderedName", True)
            End Set
        End Property

        Public Property OrderedAddress() As String
            Get
                Return m_OrderedAddress
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_OrderedAddress, value, "OrderedAddress", True)
            End Set
        End Property

#End Region

#Region "Generated Serialization Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before writing. An empty or whitespace-only string becomes Nothing and is
            ' dropped from the payload. For example, an OrderedName of three spaces is not written
            ' at all.
            If String.IsNullOrWhiteSpace(m_TransactionIdentifier) Then m_TransactionIdentifier = Nothing
            If String.IsNullOrWhiteSpace(m_OrderedName) Then m_OrderedName = Nothing
            If String.IsNullOrWhiteSpace(m_OrderedAddress) Then m_OrderedAddress = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after the write and restores String.Empty. As a result, a whitespace-only value
            ' such as three spaces ends up as String.Empty on this side, not as the original
            ' spaces.
            If (m_TransactionIdentifier Is Nothing) Then m_TransactionIdentifier = String.Empty
            If (m_OrderedName Is Nothing) Then m_OrderedName = String.Empty
            If (m_OrderedAddress Is Nothing) Then m_OrderedAddress = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A string missing from the payload, including one the sender dropped as blank,
            ' arrives as Nothing. It is set to String.Empty here so it matches a newly constructed
            ' object.
            If (m_TransactionIdentifier Is Nothing) Then m_TransactionIdentifier = String.Empty
            If (m_OrderedName Is Nothing) Then m_OrderedName = String.Empty
            If (m_OrderedAddress Is Nothing) Then m_OrderedAddress = String.Empty
        End Sub

#End Region
    End Class

End Namespace
