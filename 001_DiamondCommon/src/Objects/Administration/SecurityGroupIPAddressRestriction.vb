Imports Diamond.Common.Attributes

Namespace Objects.Administration

	''' <summary>
	''' Provides the ability to restrict the interaction of several entities (Users, 
	''' User Categories, Workflow Queues, and Companies) based on the IP address of a user.
	''' </summary>
	<Serializable(), Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Diamond", "SecurityGroupIPAddressRestriction", "securitygroupipaddressrestriction_id", New String() {"securitygroupipaddressrestriction_id"}), DataFieldMissing("added_date"), DebuggerDisplay("{DebuggerDisplayValue,nq}")>
	Public Class SecurityGroupIPAddressRestriction
		Inherits InsTableObject

#Region " Constructors "

		Public Sub New()
			MyBase.New()
		End Sub

#End Region

#Region " Data Members "

		<DataField("beginning_ip_address"), Runtime.Serialization.DataMember(Name:="BeginningIPAddress", EmitDefaultValue:=False)>
		Protected m_BeginningIPAddress As String

		<DataField("dscr"), Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String

		<DataField("ending_ip_address"), Runtime.Serialization.DataMember(Name:="EndingIPAddress", EmitDefaultValue:=False)>
		Protected m_EndingIPAddress As String

		<DataField("securitygroup_id"), Runtime.Serialization.DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)>
		Protected m_SecurityGroupId As Int32

		<DataField("securitygroupipaddressrestriction_id"), Runtime.Serialization.DataMember(Name:="SecurityGroupIPAddressRestrictionId", EmitDefaultValue:=False)>
		Protected m_SecurityGroupIPAddressRestrictionId As Int32

		''' <summary>
		''' Unlike every other field in this class, StatusCodeId has a DataMember attribute but no
		''' DataField.
		''' </summary>
		<Runtime.Serialization.DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)>
		Protected m_StatusCodeId As Int32

#End Region

#Region " Properties "

		Public Property BeginningIPAddress() As String
			Get
				Return m_BeginningIPAddress
			End Get
			Set(value As String)
				SetFieldValue2(m_BeginningIPAddress, value, "BeginningIPAddress", True)
			End Set
		End Property

		Private ReadOnly Property DebuggerDisplayValue() As String
			Get
				Return String.Format("Description: {0}, {1} - {2} (Security Group {3})", Me.Description, Me.BeginningIPAddress, Me.EndingIPAddress, Me.SecurityGroupId)
			End Get
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue2(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property EndingIPAddress() As String
			Get
				Return m_EndingIPAddress
			End Get
			Set(value As String)
				SetFieldValue2(m_EndingIPAddress, value, "EndingIPAddress", True)
			End Set
		End Property

		Public Property SecurityGroupId() As Int32
			Get
				Return m_SecurityGroupId
			End Get
			Set(value As Int32)
				SetFieldValue2(m_SecurityGroupId, value, "SecurityGroupId", True)
			End Set
		End Property

		Public Property SecurityGroupIPAddressRestrictionId() As Int32
			Get
				Return m_SecurityGroupIPAddressRestrictionId
			End Get
			Set(value As Int32)
				SetFieldValue2(m_SecurityGroupIPAddressRestrictionId, value, "SecurityGroupIPAddressRestrictionId", True)
			End Set
		End Property

		Public Property StatusCodeId() As Int32
			Get
				Return m_StatusCodeId
			End Get
			Set(value As Int32)
				SetFieldValue2(m_StatusCodeId, value, "StatusCodeId", True)
			End Set
		End Property

		''' <summary>
		''' Shared sentinel that ParseAddress returns on failure. Because every failed parse gets
		''' this same instance, callers compare results with Equals rather than expecting a new
		''' object.
		''' </summary>
		Public Shared ReadOnly EmptyAddress As Net.IPAddress = Net.IPAddress.Parse("0.0.0.0")

		Public Shared Function IsAddressEmpty(ByVal address As String) As Boolean
			Return ParseAddress(address).Equals(SecurityGroupIPAddressRestriction.EmptyAddress)
		End Function

		Public Shared Function ParseAddress(ByVal value As String) As Net.IPAddress
			Dim result As Net.IPAddress = Nothing
			' TryParse never throws here: any string it rejects, including Nothing, yields
			' EmptyAddress instead.
			If Not Net.IPAddress.TryParse(value, result) Then
				result = SecurityGroupIPAddressRestriction.EmptyAddress
			End If
			Return result
		End Function

#End Region

	End Class

End Namespace
