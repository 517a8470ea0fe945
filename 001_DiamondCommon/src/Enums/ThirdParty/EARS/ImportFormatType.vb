' Chooses the layout of an import file, standard or comma delimited, with NotAssigned 0 hidden
' from designer lists.
Namespace Enums.ThirdParty.EARS
	<Serializable, System.Runtime.Serialization.DataContract(Name:="EARSImportFormatType")>
	Public Enum ImportFormatType
		<System.Runtime.Serialization.EnumMember(Value:="0"), System.ComponentModel.Browsable(False)> NotAssigned
		<System.Runtime.Serialization.EnumMember(Value:="1")> Standard
		<System.Runtime.Serialization.EnumMember(Value:="2")> CommaDelimited
	End Enum
End Namespace
