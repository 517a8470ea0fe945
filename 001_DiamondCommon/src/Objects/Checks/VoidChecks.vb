' Holds a void total, count and date together with a Checks object that is registered as a child
' for the inherited child handling. VoidDate is an InsDateTime. While the object is being written,
' the serialization hooks switch an empty date to its nothing state. They switch it back to empty
' afterwards, and also after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects.Checks

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Partial Public Class VoidChecks
		Inherits InsObject

#Region " Class Data "

		''' <summary>
		''' Because EmitDefaultValue is False, a zero total, and likewise a zero count, is left out
		''' of the serialized output.
		''' </summary>
		<DataField("total_amount"), DataMember(Name:="VoidTotal", EmitDefaultValue:=False)>
		Protected m_VoidTotal As Decimal

		<DataField("voidcount"), DataMember(Name:="VoidCount", EmitDefaultValue:=False)>
		Protected m_VoidCount As Integer

		<DataField("void_date"), DataMember(Name:="VoidDate", EmitDefaultValue:=False)>
		Protected m_VoidDate As Diamond.Common.Objects.InsDateTime

		<DataMember(Name:="Check", EmitDefaultValue:=False)>
		Private m_Check As Checks

		<NonSerialized()>
		Private m_Children As Children(Of VoidChecks)

#End Region ' Class Data

#Region " Class Properties "

		Public Property VoidTotal() As Decimal
			Get
				Return m_VoidTotal
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(m_VoidTotal, value, NameOf(VoidTotal), True)
			End Set
		End Property

		Public Property VoidCount() As Integer
			Get
				Return m_VoidCount
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_VoidCount, value, NameOf(VoidCount), True)
			End Set
		End Property

		Public Property VoidDate() As Diamond.Common.Objects.InsDateTime
			Get
				Return m_VoidDate
			End Get
			Set(ByVal value As Diamond.Common.Objects.InsDateTime)
				SetFieldValue(m_VoidDate, value, NameOf(VoidDate), True)
			End Set
		End Property

		Public Property Check() As Checks
			Get
				Return m_Check
			End Get
			Set(ByVal value As Checks)
				SetFieldValue(m_Check, value, NameOf(Check), True)
			End Set
		End Property

#End Region ' Class Properties

#Region " Children "

		''' <summary>
		''' Built once on top of MyBase.Children and registers only Check. Since Check is not
		''' created lazily, the registered getter can yield Nothing.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of VoidChecks)(MyBase.Children)
					m_Children.Add(Of Checks)(NameOf(Check), Function(x) x.Check, Sub(x, y) x.Check = y)
				End If
				Return m_Children
			End Get
		End Property

#End Region ' Children

#Region " Custom Serialization Methods "

		''' <summary>
		''' An empty VoidDate is switched to its nothing state only while writing.
		''' OnSerializedMethod switches it back, so callers see an empty date both before and after
		''' serialization.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If Me.m_VoidDate.IsEmpty Then Me.m_VoidDate.SetToNothing()
		End Sub

		<System.Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If Me.m_VoidDate.IsNothing Then Me.m_VoidDate.SetToEmpty()
		End Sub

		''' <summary>
		''' After reading, a date that arrives in its nothing state is set to empty. This matches
		''' the state the serializing hooks leave in memory.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If Me.m_VoidDate.IsNothing Then Me.m_VoidDate.SetToEmpty()
		End Sub

#End Region ' Custom Serialization Methods

	End Class

End Namespace
