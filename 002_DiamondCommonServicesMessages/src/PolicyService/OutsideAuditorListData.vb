' Holds one row of an outside auditor list: id, active flag, display name, city and state. Each
' field maps to a data column through DataField and to a wire name through DataMember. The
' serialization hooks send blank text fields as absent elements. After a serialize or deserialize
' pass, they leave those fields as empty strings rather than Nothing.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace PolicyService

	<DataContract()>
	Public Class OutsideAuditorListData
		Inherits InsObject

#Region " Fields "

		<DataField("outsideauditor_id")>
		<DataMember(Name:="OutsideAuditorId", EmitDefaultValue:=False)>
		Private m_OutsideAuditorId As Integer

		''' <summary>
		''' With EmitDefaultValue off, an inactive auditor's False is not written; the receiver
		''' still reads False because that is the field default.
		''' </summary>
		<DataField("active")>
		<DataMember(Name:="Active", EmitDefaultValue:=False)>
		Private m_Active As Boolean

		<DataField("display_name")>
		<DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
		Private m_DisplayName As String

		<DataField("city")>
		<DataMember(Name:="City", EmitDefaultValue:=False)>
		Private m_City As String

		<DataField("state")>
		<DataMember(Name:="State", EmitDefaultValue:=False)>
		Private m_State As String

#End Region

#Region " Properties "


		Public Property OutsideAuditorId As Integer
			Get
				Return m_OutsideAuditorId
			End Get
			Set
				m_OutsideAuditorId = Value
			End Set
		End Property


		Public Property Active As Boolean
			Get
				Return m_Active
			End Get
			Set
				m_Active = Value
			End Set
		End Property


		Public Property DisplayName As String
			Get
				Return m_DisplayName
			End Get
			Set
				m_DisplayName = Value
			End Set
		End Property


		Public Property City As String
			Get
				Return m_City
			End Get
			Set
				m_City = Value
			End Set
		End Property


		Public Property State As String
			Get
				Return m_State
			End Get
			Set
				m_State = Value
			End Set
		End Property

#End Region

#Region " Serialization Handling "


		''' <summary>
		''' Blank or whitespace values become Nothing just before writing, so they are omitted; a
		''' city of " " is not sent.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
			If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
			If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
		End Sub


		''' <summary>
		''' Restores String.Empty after writing so the sender's copy is not left holding Nothing;
		''' the " " city above ends as an empty string.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
			If m_City Is Nothing Then m_City = String.Empty
			If m_State Is Nothing Then m_State = String.Empty
		End Sub


		''' <summary>
		''' Missing text elements arrive as Nothing and are replaced with String.Empty.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
			If m_City Is Nothing Then m_City = String.Empty
			If m_State Is Nothing Then m_State = String.Empty
		End Sub

#End Region

	End Class


End Namespace
