' A key and text pair for one list entry, with the same blank-string hooks as the other view
' objects: blank ComboText is left out when written and reads back as String.Empty.
Imports System.Runtime.Serialization
Namespace Objects

	''' <summary>
	''' DebuggerStepThrough makes the debugger step over this class's members instead of into them.
	''' </summary>
	<Serializable()>
	<DebuggerStepThrough()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ComboData
		Inherits InsObject

#Region "Constructors"

		Public Sub New()
			MyBase.New()
		End Sub

#End Region

#Region "Data Member Variables"

		<DataMember(Name:="ComboKey", EmitDefaultValue:=False)>
		Protected m_ComboKey As Int32

		''' <summary>
		''' ComboText has no initializer, so it is Nothing on a new instance until it is set or a
		''' hook runs; a ComboKey of zero is never written.
		''' </summary>
		<DataMember(Name:="ComboText", EmitDefaultValue:=False)>
		Protected m_ComboText As String

#End Region

#Region "Properties"

		Public Property ComboKey() As Int32
			Get
				Return m_ComboKey
			End Get
			Set(ByVal value As Int32)
				SetFieldValue(Of Int32)(m_ComboKey, value, "ComboKey", True)
			End Set
		End Property

		Public Property ComboText() As String
			Get
				Return m_ComboText
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_ComboText, value, "ComboText", True)
			End Set
		End Property

#End Region

#Region "Serialization Events"
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_ComboText)) Then
				m_ComboText = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_ComboText Is Nothing) Then
				m_ComboText = String.Empty
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_ComboText Is Nothing) Then
				m_ComboText = String.Empty
			End If
		End Sub
#End Region

	End Class
End Namespace
