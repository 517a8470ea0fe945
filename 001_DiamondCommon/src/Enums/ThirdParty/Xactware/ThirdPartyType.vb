' Lists the third-party transaction type codes exchanged for claims work. Under the data contract
' each member is written as the text of its own number, so these numbers must not change.
Imports System.Runtime.Serialization


Namespace Enums.ThirdParty.Xactware
	<DataContract(Name:="ThirdPartyType"), Serializable()>
	Public Enum ThirdPartyType As Integer
		'XACTWARE TRANS TYPE
		<EnumMember(Value:="90")>
		Assign = 90
		<EnumMember(Value:="91")>
		Update = 91
		<EnumMember(Value:="92")>
		Cancel = 92
		<EnumMember(Value:="93")>
		Estimate = 93
		<EnumMember(Value:="94")>
		Status = 94
		<EnumMember(Value:="95")>
		Supplement = 95
		<EnumMember(Value:="96")>
		ICC = 96
		''' <summary>
		''' This is the only member with a Description, which gives a readable label apart from the
		''' member name.
		''' </summary>
		<EnumMember(Value:="112"), System.ComponentModel.Description("Custom Document Export")>
		CustomDocumentExport = 112
		<EnumMember(Value:="113")>
		Attachments = 113
	End Enum
End Namespace
