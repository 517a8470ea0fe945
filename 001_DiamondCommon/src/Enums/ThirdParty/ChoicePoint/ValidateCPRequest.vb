' Codes the outcome of validating a request. Unknown is 0 and Valid is 1, and the remaining
' members are named for a field or mode, up to DLState at 10.
Namespace Enums.ThirdParty.ChoicePoint
	<Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Runtime.Serialization.DataContract(Name:="ValidateCPRequest")> _
	Public Enum ValidateCPRequest As Integer		
		''' <summary>
		''' The eleven values 0 through 10 are all explicit and each is used once, so the
		''' alphabetical listing leaves the numbers unaffected.
		''' </summary>
		<System.Runtime.Serialization.EnumMember(Value:="4")> Batch = 4
		<System.Runtime.Serialization.EnumMember(Value:="2")> CompanyLOB = 2
		<System.Runtime.Serialization.EnumMember(Value:="8")> DLN = 8
		<System.Runtime.Serialization.EnumMember(Value:="10")> DLState = 10
		<System.Runtime.Serialization.EnumMember(Value:="7")> DOB = 7
		<System.Runtime.Serialization.EnumMember(Value:="5")> Interactive = 5
		<System.Runtime.Serialization.EnumMember(Value:="3")> MVRState = 3
		<System.Runtime.Serialization.EnumMember(Value:="6")> Name = 6
		<System.Runtime.Serialization.EnumMember(Value:="9")> SSN = 9
		<System.Runtime.Serialization.EnumMember(Value:="0")> Unknown = 0
		<System.Runtime.Serialization.EnumMember(Value:="1")> Valid = 1
	End Enum
End Namespace
