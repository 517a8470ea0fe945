' Says what kind of version a record is: not applicable, an image, or a package part, stored as 0
' to 2.
Imports System.Runtime.Serialization


Namespace Enums.Transactions
	<DataContract(Name:="VersionType"), Serializable()>
	Public Enum VersionType As Integer
		<EnumMember(Value:="0")>
		NA = 0
		<EnumMember(Value:="1")>
		Image = 1
		<EnumMember(Value:="2")>
		PackagePart = 2
		'Nothing > 2
	End Enum
End Namespace
