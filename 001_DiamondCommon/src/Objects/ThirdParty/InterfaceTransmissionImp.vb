' Represents one row of the InterfaceTransmissionImp table under Connection_Company, recording a
' single interface transmission for a claim: its type and status ids, sent and received dates,
' status and error text, and the raw exported and imported payloads. DataField attributes map each
' field to its column, while DataMember attributes drive data contract serialization. Setters pass
' every change to the inherited SetFieldValue instead of writing the field. Three serialization
' callbacks surround each write and read, so blank text and empty dates are left out of the
' serialized form but are never Nothing in memory between calls.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

	<Serializable()> _
	<DataContract([Namespace]:="http://www.policyplatform.example/common/objects/1.0")> _
	<DataLoader("Connection_Company", "InterfaceTransmissionImp")> _
	<DataTable("Connection_Company", "InterfaceTransmissionImp", "interfacetransmissionimp_id", New String() {"interfacetransmissionimp_id"})> _
	Public Class InterfaceTransmissionImp
		Inherits InsPolicyObject

		#Region " Private Member Variables "
		<DataField("interfacetransmissionimp_id")> <DataMember(Name:="InterfaceTransmissionImpId", EmitDefaultValue:=False)> Protected m_InterfaceTransmissionImpId As IdValue
		''' <summary>
		''' With EmitDefaultValue:=False, an Integer of 0 or a Boolean of False is left out of the
		''' serialized form and comes back as that same default when read.
		''' </summary>
		<DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
		<DataField("interfacetypeimp_id")> <DataMember(Name:="InterfaceTypeImpId", EmitDefaultValue:=False)> Private m_InterfaceTypeImpId As Integer
		<DataField("interfacetransmissiontypeimp_id")> <DataMember(Name:="InterfaceTransmissionTypeImpId", EmitDefaultValue:=False)> Private m_InterfaceTransmissionTypeImpId As Integer
		<DataField("interfacetransmissionstatustypeimp_id")> <DataMember(Name:="InterfaceTransmissionStatusTypeImpId", EmitDefaultValue:=False)> Private m_InterfaceTransmissionStatusTypeImpId As Integer
		<DataField("unit_num")> <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> Protected m_UnitNum As Integer
		<DataField("nameaddresssource_id")> <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
		<DataField("sent_date")> <DataMember(Name:="SentDate", EmitDefaultValue:=False)> Protected m_SentDate As InsDateTime
		<DataField("received_date")> <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> Protected m_ReceivedDate As InsDateTime
		<DataField("users_id")> <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
		''' <summary>
		''' The string fields start as String.Empty. The data contract serializer creates objects
		''' without running field initializers, which is why OnDeserializedMethod has to restore
		''' that value.
		''' </summary>
		<DataField("transaction_identifier")> <DataMember(Name:="TransactionIdentifier", EmitDefaultValue:=False)> Protected m_TransactionIdentifier As String = String.Empty
		<DataField("status_code")> <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Protected m_StatusCode As String = String.Empty
		<DataField("error_dscr")> <DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)> Protected m_ErrorDescription As String = String.Empty
		<DataField("is_system_generated")> <DataMember(Name:="IsSystemGenerated", EmitDefaultValue:=False)> Protected m_IsSystemGenerated As Boolean
		''' <summary>
		''' The serialization callbacks never touch the byte arrays, so a Nothing payload stays
		''' Nothing and is simply omitted.
		''' </summary>
		<DataField("export_data")> <DataMember(Name:="ExportData", EmitDefaultValue:=False)> Protected m_ExportData() As Byte
		<DataField("import_data")> <DataMember(Name:="ImportData", EmitDefaultValue:=False)> Protected m_ImportData() As Byte
		#End Region

#Region " Member Properties "
Public Property InterfaceTransmissionImpId() As IdValue
	Get
		' The id object is created on first read, so this getter never returns Nothing. That
		' creation writes the field directly rather than going through SetFieldValue.
		If m_InterfaceTransmissionImpId Is Nothing Then m_InterfaceTransmissionImpId = New IdValue
	Return m_InterfaceTransmissionImpId
	End Get
	Set(ByVal value As IdValue)
			' Each setter passes the field, the new value and the property name to the base
			' class's SetFieldValue rather than assigning, so every change made through a property
			' goes through the base class.
			Me.SetFieldValue(Of IdValue)(m_InterfaceTransmissionImpId, value, "InterfaceTransmissionImpId")
	End Set
End Property

Public Property ClaimControlId() As Integer
	Get
	Return m_ClaimControlId
	End Get
	Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId")
	End Set
End Property

Public Property InterfaceTypeImpId() As Integer
	Get
	Return m_InterfaceTypeImpId
	End Get
	Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(m_InterfaceTypeImpId, value, "InterfaceTypeImpId")
	End Set
End Property

Public Property InterfaceTransmissionTypeImpId() As Integer
	Get
	Return m_InterfaceTransmissionTypeImpId
	End Get
	Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(m_InterfaceTransmissionTypeImpId, value, "InterfaceTransmissionTypeImpId")
	End Set
End Property

Public Property InterfaceTransmissionStatusTypeImpId() As Integer
	Get
	Return m_InterfaceTransmissionStatusTypeImpId
	End Get
	Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(m_InterfaceTransmissionStatusTypeImpId, value, "InterfaceTransmissionStatusTypeImpId")
	End Set
End Property

Public Property UnitNum() As Integer
	Get
	Return m_UnitNum
	End Get
	Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(m_UnitNum, value, "UnitNum")
	End Set
End Property

Public Property NameAddressSourceId() As Integer
	Get
	Return m_NameAddressSourceId
	End Get
	Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(m_NameAddressSourceId, value, "NameAddressSourceId")
	End Set
End Property

Public Property SentDate() As InsDateTime
	Get
	Return m_SentDate
	End Get
	Set(ByVal value As InsDateTime)
			Me.SetFieldValue(Of InsDateTime)(m_SentDate, value, "SentDate")
	End Set
End Property

Public Property ReceivedDate() As InsDateTime
	Get
	Return m_ReceivedDate
	End Get
	Set(ByVal value As InsDateTime)
			Me.SetFieldValue(Of InsDateTime)(m_ReceivedDate, value, "ReceivedDate")
	End Set
End Property

Public Property UsersId() As Integer
	Get
	Return m_UsersId
	End Get
	Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(m_UsersId, value, "UsersId")
	End Set
End Property

Public Property TransactionIdentifier() As String
	Get
	Return m_TransactionIdentifier
	End Get
	Set(ByVal value As String)
			Me.SetFieldValue(Of String)(m_TransactionIdentifier, value, "TransactionIdentifier")
	End Set
End Property

Public Property StatusCode() As String
	Get
	Return m_StatusCode
	End Get
	Set(ByVal value As String)
			Me.SetFieldValue(Of String)(m_StatusCode, value, "StatusCode")
	End Set
End Property

Public Property ErrorDescription() As String
	Get
	Return m_ErrorDescription
	End Get
	Set(ByVal value As String)
			Me.SetFieldValue(Of String)(m_ErrorDescription, value, "ErrorDescription")
	End Set
End Property

Public Property IsSystemGenerated() As Boolean
	Get
	Return m_IsSystemGenerated
	End Get
	Set(ByVal value As Boolean)
			Me.SetFieldValue(Of Boolean)(m_IsSystemGenerated, value, "IsSystemGenerated")
	End Set
End Property

Public Property ExportData() As Byte()
	Get
	Return m_ExportData
	End Get
	Set(ByVal value() As Byte)
			Me.SetFieldValue(Of Byte())(m_ExportData, value, "ExportData")
	End Set
End Property

Public Property ImportData() As Byte()
	Get
	Return m_ImportData
	End Get
	Set(ByVal value() As Byte)
			Me.SetFieldValue(Of Byte())(m_ImportData, value, "ImportData")
	End Set
End Property

#End Region

#Region " Serialization Methods "

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_TransactionIdentifier) Then
				m_TransactionIdentifier = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_StatusCode) Then
				m_StatusCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ErrorDescription) Then
				m_ErrorDescription = Nothing
			End If

			' Empty dates are switched to the InsDateTime nothing state before the write,
			' mirroring the string handling above.
			If m_SentDate.IsEmpty Then
				m_SentDate.SetToNothing()
			End If
			If m_ReceivedDate.IsEmpty Then
				m_ReceivedDate.SetToNothing()
			End If
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_TransactionIdentifier Is Nothing Then
				m_TransactionIdentifier = String.Empty
			End If
			If m_StatusCode Is Nothing Then
				m_StatusCode = String.Empty
			End If
			If m_ErrorDescription Is Nothing Then
				m_ErrorDescription = String.Empty
			End If

			If m_SentDate.IsNothing Then
				m_SentDate.SetToEmpty()
			End If
			If m_ReceivedDate.IsNothing Then
				m_ReceivedDate.SetToEmpty()
			End If
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_TransactionIdentifier Is Nothing Then
				m_TransactionIdentifier = String.Empty
			End If
			If m_StatusCode Is Nothing Then
				m_StatusCode = String.Empty
			End If
			If m_ErrorDescription Is Nothing Then
				m_ErrorDescription = String.Empty
			End If

			If m_SentDate.IsNothing Then
				m_SentDate.SetToEmpty()
			End If
			If m_ReceivedDate.IsNothing Then
				m_ReceivedDate.SetToEmpty()
			End If
		End Sub

#End Region

	End Class

End Namespace
