' Maps one row of the XactwareFieldAdjuster table under the Connection_Company connection to a
' data-contract object, and names four link types for it in its Entity attribute. Each property
' reads its protected backing field directly and passes writes to SetFieldValue along with the
' property name. Three serialization callbacks work as a set: blank strings drop out of the
' serialized form, and the fields are back to String.Empty in memory afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
	<Serializable(),
	 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="XactwareFieldAdjuster"),
	 DataTable("Connection_Company", "XactwareFieldAdjuster", "xactwarefieldadjuster_id", New String() {"xactwarefieldadjuster_id"}),
	 Diamond.Common.Attributes.Entity("XactwareFieldAdjusterNameLink", "XactwareFieldAdjusterAddressLink", "XactwareFieldAdjusterPhoneLink", "XactwareFieldAdjusterEmailLink", True, False, True, True, False)>
	Partial Public Class XactwareFieldAdjuster
		Inherits Entity
		
		<DataField("xactwarefieldadjuster_id"),
		DataMember(Name:="XactwareFieldAdjusterId", EmitDefaultValue:=False)>
		Protected m_XactwareFieldAdjusterId As Integer
		Public Property XactwareFieldAdjusterId As Integer
			Get
				Return m_XactwareFieldAdjusterId
			End Get

			Set(value As Integer)
				SetFieldValue(m_XactwareFieldAdjusterId, value, "XactwareFieldAdjusterId", True)
			End Set
		End Property
		
		<DataField("xm8_user_identifier"),
		DataMember(Name:="XM8UserIdentifier", EmitDefaultValue:=False)>
		Protected m_XM8UserIdentifier As String = String.Empty
		Public Property XM8UserIdentifier As String
			Get
				Return m_XM8UserIdentifier
			End Get

			Set(value As String)
				SetFieldValue(m_XM8UserIdentifier, value, "XM8UserIdentifier", True)
			End Set
		End Property
		
		<DataField("xn_address"),
		DataMember(Name:="XNAddress", EmitDefaultValue:=False)>
		Protected m_XNAddress As String = String.Empty
		Public Property XNAddress As String
			Get
				Return m_XNAddress
			End Get

			Set(value As String)
				SetFieldValue(m_XNAddress, value, "XNAddress", True)
			End Set
		End Property
		
		<DataField("flood_certification_number"),
		DataMember(Name:="FCN", EmitDefaultValue:=False)>
		Protected m_FCN As String = String.Empty
		Public Property FCN As String
			Get
				Return m_FCN
			End Get

			Set(value As String)
				SetFieldValue(m_FCN, value, "FCN", True)
			End Set
		End Property

		#Region "UpdateXmlString"
		''' <summary>
		''' Runs just before writing. Every string member has EmitDefaultValue False, so turning
		''' blank or whitespace-only text into Nothing leaves that member out of the output
		''' entirely.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_XM8UserIdentifier) Then m_XM8UserIdentifier = Nothing
			If String.IsNullOrWhiteSpace(m_XNAddress) Then m_XNAddress = Nothing
			If String.IsNullOrWhiteSpace(m_FCN) Then m_FCN = Nothing
		End Sub

		''' <summary>
		''' Runs right after writing and undoes the Nothing set above, so the live object holds
		''' String.Empty again. A value of "  " therefore ends up as "" and does not get its
		''' original spaces back.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_XM8UserIdentifier Is Nothing Then m_XM8UserIdentifier = String.Empty
			If m_XNAddress Is Nothing Then m_XNAddress = String.Empty
			If m_FCN Is Nothing Then m_FCN = String.Empty
		End Sub

		''' <summary>
		''' A member absent from the input is left Nothing, because field initializers do not run
		''' when the serializer builds the object. Each string is reset to String.Empty to match
		''' those initializers.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_XM8UserIdentifier Is Nothing Then m_XM8UserIdentifier = String.Empty
			If m_XNAddress Is Nothing Then m_XNAddress = String.Empty
			If m_FCN Is Nothing Then m_FCN = String.Empty
		End Sub
		#End Region
	End Class
End Namespace
