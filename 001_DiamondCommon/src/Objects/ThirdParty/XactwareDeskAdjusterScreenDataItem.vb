' Holds one record linking a coverage group to an inside adjuster, with each field mapped by
' DataField to a column and by DataMember to a data contract name. Property setters route changes
' through the base class SetFieldValue. The serialization callbacks share the two string fields:
' before writing, blank strings become Nothing so they are left out, and after writing or reading,
' Nothing goes back to String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class XactwareDeskAdjusterScreenDataItem
	Inherits InsTableObject

#Region " Class Member Declarations "
	''' <summary>
	''' With EmitDefaultValue:=False, a value of 0 is omitted from the serialized output, as is
	''' False for InsideAdjusterSent.
	''' </summary>
	<DataField("coveragegroup_id", True)> _
	<DataMember(Name:="CoverageGroupId", EmitDefaultValue:=False)> _
	Protected m_CoverageGroupId As Integer

	<DataField("coveragegroup_dscr", True)> _
	<DataMember(Name:="CoverageGroupDescription", EmitDefaultValue:=False)> _
	Protected m_CoverageGroupDescription As String = String.Empty

	<DataField("inside_adjuster_id", True)> _
	<DataMember(Name:="InsideAdjusterId", EmitDefaultValue:=False)> _
	Protected m_InsideAdjusterId As Integer

	<DataField("display_name", True)> _
	<DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
	Protected m_DisplayName As String = String.Empty

	<DataField("inside_adjuster_sent", True)> _
	<DataMember(Name:="InsideAdjusterSent", EmitDefaultValue:=False)> _
	Protected m_InsideAdjusterSent As Boolean
#End Region

#Region " Class Property Declarations "
	Public Property CoverageGroupId() As Integer
		Get
			Return (m_CoverageGroupId)
		End Get
		Set(ByVal Value As Integer)
			' Assigning through SetFieldValue with the property name lets the base class handle
			' the change; writing m_CoverageGroupId directly would skip that call.
			MyBase.SetFieldValue(m_CoverageGroupId, Value, "CoverageGroupId", True)
		End Set
	End Property

	Public Property CoverageGroupDescription() As String
		Get
			Return (m_CoverageGroupDescription)
		End Get
		Set(ByVal Value As String)
			MyBase.SetFieldValue(m_CoverageGroupDescription, Value, "CoverageGroupDescription", True)
		End Set
	End Property

	Public Property InsideAdjusterId() As Integer
		Get
			Return (m_InsideAdjusterId)
		End Get
		Set(ByVal Value As Integer)
			MyBase.SetFieldValue(m_InsideAdjusterId, Value, "InsideAdjusterId", True)
		End Set
	End Property

	Public Property DisplayName() As String
		Get
			Return (m_DisplayName)
		End Get
		Set(ByVal Value As String)
			MyBase.SetFieldValue(m_DisplayName, Value, "DisplayName", True)
		End Set
	End Property

	Public Property InsideAdjusterSent() As Boolean
		Get
			Return (m_InsideAdjusterSent)
		End Get
		Set(ByVal Value As Boolean)
			MyBase.SetFieldValue(m_InsideAdjusterSent, Value, "InsideAdjusterSent", True)
		End Set
	End Property
#End Region

#Region " OnSerializing and OnDeserialized "
	<OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		' Whitespace counts as blank: a DisplayName of "   " becomes Nothing, is omitted from the
		' output, and is then restored as String.Empty, not as the original spaces.
		If String.IsNullOrWhiteSpace(m_CoverageGroupDescription) Then
			m_CoverageGroupDescription = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_DisplayName) Then
			m_DisplayName = Nothing
		End If
	End Sub

	<OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		'We don't want to send up a null to the rest of the app.
		'If we get a null, set it to string empty.
		If m_CoverageGroupDescription Is Nothing Then
			' OnSerializingMethod nulled these fields on the live instance, so they are reset here
			' once writing is done.
			m_CoverageGroupDescription = String.Empty
		End If

		If m_DisplayName Is Nothing Then
			m_DisplayName = String.Empty
		End If
	End Sub

	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		'We don't want to send up a null to the rest of the app.
		'If we get a null, set it to string empty.
		If m_CoverageGroupDescription Is Nothing Then
			' A member missing from incoming data stays Nothing, because data contract
			' deserialization does not run the String.Empty field initializers.
			m_CoverageGroupDescription = String.Empty
		End If

		If m_DisplayName Is Nothing Then
			m_DisplayName = String.Empty
		End If
	End Sub
#End Region
End Class
End Namespace
