' Holds a feature record made of a count, an integer type and a numeric value, serialized under
' the lower-case member names number_of, type and value.
Imports Diamond.Common.Objects.Extensions
Imports Newtonsoft.Json
Imports System.Runtime.Serialization

Namespace Objects.Policy

	<Serializable()>
	Public Class Feature
		Inherits InsObject

		<DataMember(Name:="number_of", EmitDefaultValue:=False)>
		Protected m_NumberOf As Integer
		<DataMember(Name:="type", EmitDefaultValue:=False)>
		Protected m_Type As Integer
		<DataMember(Name:="value", EmitDefaultValue:=False)>
		Protected m_Value As Double

		Public Property NumberOf As Integer
			Get
				Return m_NumberOf
			End Get
			Set(ByVal value As Integer)
				' Each setter calls SetFieldValue only when the value differs, so assigning 4 when
				' NumberOf is already 4 does nothing.
				If (value <> m_NumberOf) Then
					SetFieldValue(Of Integer)(m_NumberOf, value, NameOf(NumberOf))
				End If
			End Set
		End Property
		Public Property Type As Integer
			Get
				Return m_Type
			End Get
			Set(ByVal value As Integer)
				If (value <> m_Type) Then
					SetFieldValue(Of Integer)(m_Type, value, NameOf(Type))
				End If
			End Set
		End Property
		Public Property Value As Double
			Get
				Return m_Value
			End Get
			Set(ByVal value As Double)
				If (value <> m_Value) Then
					SetFieldValue(Of Double)(m_Value, value, NameOf(Value))
				End If
			End Set
		End Property
	End Class
End Namespace
