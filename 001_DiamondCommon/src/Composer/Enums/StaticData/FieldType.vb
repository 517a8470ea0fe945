' Names the kinds of field a static-data item can carry, from type id and description to dates and
' key fields. All values are implicit, starting at 0 with NA and following declaration order up to
' MetadataKey at 15. The lowercase column-style member names do not reach the wire, because
' serialization writes each EnumMember string instead.
#Region " Using "

Imports System.Runtime.Serialization

#End Region

Namespace Composer.Enums.StaticData

#Region " FieldType Class "

	''' <summary>
	''' FieldType enumeration
	''' </summary>
	''' <remarks></remarks>
	<Serializable, DataContract(Name:="FieldType")>
	Public Enum FieldType

		<EnumMember(Value:="0")> NA
		<EnumMember(Value:="1")> TypeID
		<EnumMember(Value:="2")> Description
		<EnumMember(Value:="3")> VersionID
		<EnumMember(Value:="4")> Order
		<EnumMember(Value:="5")> Other
		<EnumMember(Value:="6")> added_date
		<EnumMember(Value:="7")> last_modified_date
		<EnumMember(Value:="8")> pcadded_date
		<EnumMember(Value:="9")> OtherTypeID
		<EnumMember(Value:="10")> OtherTypeDescription
		<EnumMember(Value:="11")> UniqueID
		<EnumMember(Value:="12")> TypeKey
		<EnumMember(Value:="13")> TypeVersionKey
		<EnumMember(Value:="14")> WorkspaceKey
		<EnumMember(Value:="15")> MetadataKey

	End Enum

#End Region

End Namespace
