' Sex codes: Other is -1, None is 0 (the default, hidden from IntelliSense by EditorBrowsable),
' and male and female are 1 and 2.
#Region " Imports "

Imports System.ComponentModel
Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " ASSexType Enumerater "

	<Serializable, DataContract(Name:="ASSexType")>
	Public Enum ASSexType
		<EnumMember(Value:="-1")> Other = -1
		<EnumMember(Value:="0"), EditorBrowsable(ComponentModel.EditorBrowsableState.Never)> None = 0
		<EnumMember(Value:="1")> SexType_Male = 1
		<EnumMember(Value:="2")> SexType_Female = 2
	End Enum

#End Region

End Namespace
