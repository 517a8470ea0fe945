' Pairs a VoidChecks summary with a Checks object and exposes both to the inherited child handling
' through a Children registry built on first access. The KnownType attributes name both types for
' the serializer.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Objects.Checks

	<Serializable(), KnownType(GetType(Checks)), KnownType(GetType(VoidChecks))>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Partial Public Class VoidCheckDetail
		Inherits InsObject

#Region " Class Data "

		<DataMember(Name:="VoidChecks", EmitDefaultValue:=False)>
		Private m_VoidChecks As VoidChecks

		<DataMember(Name:="Check", EmitDefaultValue:=False)>
		Private m_Check As Checks

		<NonSerialized()>
		Private m_Children As Children(Of VoidCheckDetail)

#End Region ' Class Data

#Region " Class Properties "

		Public Property VoidChecks() As VoidChecks
			Get
				' The first read creates an empty VoidChecks and calls ResetIsChanged on it,
				' without going through SetFieldValue. This also happens when the Children
				' registry below reads the property.
				If m_VoidChecks Is Nothing Then
					m_VoidChecks = New VoidChecks
					m_VoidChecks.ResetIsChanged()
				End If
				Return m_VoidChecks
			End Get
			Set(ByVal value As VoidChecks)
				SetFieldValue(m_VoidChecks, value, NameOf(VoidChecks), True)
			End Set
		End Property

		''' <summary>
		''' Unlike VoidChecks, Check is not created lazily, so this getter can return Nothing.
		''' </summary>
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

		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of VoidCheckDetail)(MyBase.Children)
					m_Children.Add(Of VoidChecks)(NameOf(VoidChecks), Function(x) x.VoidChecks, Sub(x, y) x.VoidChecks = y)
					m_Children.Add(Of Checks)(NameOf(Check), Function(x) x.Check, Sub(x, y) x.Check = y)
				End If
				Return m_Children
			End Get
		End Property

#End Region  ' Children

	End Class

End Namespace
