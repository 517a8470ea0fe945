' Holds an NCF report as one collection of RecordGroup items, exposed through a property and
' registered as the only named child so generic code can read or replace it.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.NCF
	<Serializable>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Partial Public Class ReportData
		Inherits InsObject

		<DataMember(Name:="RecordGroups", EmitDefaultValue:=False)>
		Private m_RecordGroups As InsCollection(Of RecordGroup)

		Public Sub New()
			m_RecordGroups = New InsCollection(Of RecordGroup)
		End Sub

		#Region "Properties"
		Public Property RecordGroups() As InsCollection(Of RecordGroup)
			Get
				' The data contract serializer skips the constructor, so its allocation does not
				' happen on reading. A report read without this member reaches here with Nothing
				' and is given an empty collection.
				If m_RecordGroups Is Nothing Then
					m_RecordGroups = New InsCollection(Of RecordGroup)
				End If
				Return m_RecordGroups
			End Get
			Set(ByVal Value As InsCollection(Of RecordGroup))
				SetFieldValue(m_RecordGroups, Value, "RecordGroups", False)
			End Set
		End Property
		#End Region

		#Region "Children support"
		<NonSerialized>
		Private m_Children As Children(Of ReportData)
		Public Overrides ReadOnly Property Children() As Diamond.Common.Objects.Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of ReportData)(MyBase.Children)
					m_Children.Add(Of InsCollection(Of RecordGroup))("RecordGroups", Function(x) x.RecordGroups, Sub(x, y) x.RecordGroups = y)
				End If
				Return m_Children
			End Get
		End Property
		#End Region

		#Region "Serialization Methods"
		''' <summary>
		''' The three hooks do nothing; they run at the usual points but change no state.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
		#End Region

	End Class
End Namespace
