Imports System.Runtime.Serialization

Namespace Objects

	''' <summary>
	''' Collects the validation messages (errors, warnings, others) that a call produces. Services
	''' return it in their responses, so it travels in the data contract; callers fill it with
	''' AddError and the like, merge the responses' collections and test HasAnyItems.
	''' </summary>
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<KnownType(GetType(ValidationItem))>
	Public Class DiamondValidation
		Inherits InsObject

		<DataMember(Name:="ValidationItems", EmitDefaultValue:=False)>
		Private m_ValidationItems As InsCollection(Of ValidationItem)

		Public Sub New()
		End Sub

		''' <summary>
		''' The messages in the order they were added. Created on first read.
		''' </summary>
		Public Property ValidationItems As InsCollection(Of ValidationItem)
			Get
				If m_ValidationItems Is Nothing Then m_ValidationItems = New InsCollection(Of ValidationItem)
				Return m_ValidationItems
			End Get
			Set(value As InsCollection(Of ValidationItem))
				SetFieldValue(m_ValidationItems, value, "ValidationItems", False)
			End Set
		End Property

		''' <summary>True when at least one message of any type was added.</summary>
		Public Function HasAnyItems() As Boolean
			Return m_ValidationItems IsNot Nothing AndAlso m_ValidationItems.Count > 0
		End Function

		Public Sub AddItem(ByVal item As ValidationItem)
			ValidationItems.Add(item)
		End Sub

		Public Sub AddItem(ByVal itemType As ValidationItemType, ByVal message As String)
			AddItem(New ValidationItem(itemType, message))
		End Sub

		Public Sub AddError(ByVal message As String)
			AddItem(ValidationItemType.ValidationError, message)
		End Sub

		Public Sub AddWarning(ByVal message As String)
			AddItem(ValidationItemType.ValidationWarning, message)
		End Sub

		Public Sub AddOther(ByVal message As String)
			AddItem(ValidationItemType.ValidationOther, message)
		End Sub

		''' <summary>
		''' Appends the other collection's messages (the same item objects) after these ones.
		''' </summary>
		Public Sub Merge(ByVal other As DiamondValidation)
			If other Is Nothing OrElse Not other.HasAnyItems Then Return
			For Each validationItem As ValidationItem In other.ValidationItems.ToList()
				ValidationItems.Add(validationItem)
			Next
		End Sub

		''' <summary>
		''' As Merge, but leaves out a message whose type and text (ignoring case) is already here.
		''' </summary>
		Public Sub MergeWithoutDuplicates(ByVal other As DiamondValidation)
			If other Is Nothing OrElse Not other.HasAnyItems Then Return
			For Each candidate As ValidationItem In other.ValidationItems.ToList()
				If Not ValidationItems.Any(Function(x) x IsNot Nothing AndAlso candidate IsNot Nothing AndAlso x.ItemType = candidate.ItemType AndAlso String.Equals(x.Message, candidate.Message, StringComparison.OrdinalIgnoreCase)) Then
					ValidationItems.Add(candidate)
				End If
			Next
		End Sub

		''' <summary>Removes all messages.</summary>
		Public Sub Clear()
			If m_ValidationItems IsNot Nothing Then m_ValidationItems.Clear()
		End Sub

		Public Overrides Function ToString() As String
			If Not HasAnyItems() Then Return String.Empty
			Return String.Join(Environment.NewLine, ValidationItems.Select(Function(x) x?.ToString()))
		End Function

		<NonSerialized> Private m_Children As Children(Of DiamondValidation)
		Public Overrides ReadOnly Property Children As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of DiamondValidation)(MyBase.Children)
					m_Children.Add(Of InsCollection(Of ValidationItem))(NameOf(ValidationItems), Function(x) x.m_ValidationItems, Sub(x, y) x.m_ValidationItems = y)
				End If
				Return m_Children
			End Get
		End Property

	End Class

End Namespace
