#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " ASValue Enumerater "

	''' <summary>
	'''   ASValue indicate less than, bigger than, equal to
	'''    ASValue.LessThan          The less than value compare to
	'''    ASValue.GreaterThan    The value is bigger than the value compare to
	'''   ASValue.EqualTo             The value is equal to the value compare to
	''' </summary>
	<Serializable(), DataContract(Name:="ASValue")>
	Public Enum ASValue
		''' <summary>
		''' The numbers are the signs of a comparison result, so Math.Sign of a CompareTo result
		''' casts directly. Declaration order does not affect the values.
		''' </summary>
		<EnumMember(Value:="-1")> LessThan = -1        ' The less than value compare to
		<EnumMember(Value:="1")> GreaterThan = 1        ' The value is bigger than the value compare to
		<EnumMember(Value:="0")> EqualTo = 0           ' The value is equal to the value compare to
	End Enum

#End Region

End Namespace
