' Records which file activity occurred: an export created, an import processed, or a rejected
' driver file processed.
Namespace Enums.ThirdParty.EARS
	<Serializable, System.Runtime.Serialization.DataContract(Name:="EARSActivityType")>
	Public Enum ActivityType
		''' <summary>
		''' Implicit values run from 0 to 3 in declaration order, so new members belong at the end
		''' of the list.
		''' </summary>
		<System.Runtime.Serialization.EnumMember(Value:="0"), System.ComponentModel.Browsable(False)> NotAssigned
		<System.Runtime.Serialization.EnumMember(Value:="1")> ExportFileCreated
		<System.Runtime.Serialization.EnumMember(Value:="2")> ImportFileProcessed
		<System.Runtime.Serialization.EnumMember(Value:="3")> RejectedDriverFileProcessed
	End Enum
End Namespace
