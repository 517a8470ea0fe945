' Wraps a collection of Mortgage items as one serializable section, created on first read and
' exposed by name through Children; IsEmpty reports whether it holds any entries.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(Mortgage))> _
Partial Public Class MortgageSection
	Inherits InsObject
	''' <summary>
	''' Returns whether or not there are any items in the section.
	''' </summary>
	Public Shadows Function IsEmpty() as boolean
		' Reads the field rather than the property so checking emptiness never creates a
		' collection; Nothing or a count of zero both give True. Being Shadows, it only runs when
		' called through a MortgageSection-typed reference.
		if m_MortgageInfo IsNot nothing AndAlso m_mortgageInfo.Count > 0 then
			return false
		end if
		return true
	end function
	<System.Runtime.Serialization.DataMember(Name:="MortgageInfo", EmitDefaultValue:=False)>
	Protected m_MortgageInfo As InsCollection(Of Mortgage)
	Public Property MortgageInfo() As InsCollection(Of Mortgage)
		Get
			If m_MortgageInfo Is Nothing Then
				m_MortgageInfo = New InsCollection(Of Mortgage)()
			End If
			Return m_MortgageInfo
		End Get
		Set(ByVal value As InsCollection(Of Mortgage))
			SetFieldValue(Of InsCollection(Of Mortgage))(m_MortgageInfo, value, "MortgageInfo", False)
		End Set
	End Property

	''' <summary>
	''' Not serialized, so after reading it is Nothing and the next Children call rebuilds it from
	''' the base set plus MortgageInfo.
	''' </summary>
	<NonSerialized()> Private m_Children As Children(Of MortgageSection)

	Public Overrides ReadOnly Property Children() As Children
		Get
			If m_Children Is Nothing Then
				m_Children = New Children(Of MortgageSection)(MyBase.Children)
				m_Children.Add(Of InsCollection(Of Mortgage))("MortgageInfo", Function(x) x.MortgageInfo, Sub(x, y) x.MortgageInfo = y)
			End If
			Return m_Children
		End Get
	End Property

	<OnSerializing()> _
	  Friend Sub OnSerializingMethod(context As StreamingContext)
	End Sub

	<OnSerialized()> _
	  Friend Sub OnSerializedMethod(context As StreamingContext)
	End Sub

	<OnDeserialized()> _
	  Friend Sub OnDeserializedMethod(context As StreamingContext)
	End Sub

End Class
End Namespace
