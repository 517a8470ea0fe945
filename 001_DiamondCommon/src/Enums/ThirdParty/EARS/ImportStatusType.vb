' Records the status of an import: Imported 1, Failed 2 or Complete 3. NotAssigned 0 is the value
' an unset field holds, and it is hidden from designer lists.
Namespace Enums.ThirdParty.EARS
	<Serializable, System.Runtime.Serialization.DataContract(Name:="EARSImportStatusType")>
	Public Enum ImportStatusType
		<System.Runtime.Serialization.EnumMember(Value:="0"), System.ComponentModel.Browsable(False)> NotAssigned
		<System.Runtime.Serialization.EnumMember(Value:="1")> Imported
		<System.Runtime.Serialization.EnumMember(Value:="2")> Failed
		<System.Runtime.Serialization.EnumMember(Value:="3")> Complete
	End Enum
End Namespace
