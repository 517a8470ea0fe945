' Tracks a request's processing status with six explicit codes, Pending 0 through Manual 5.
Namespace Enums.ThirdParty.ChoicePoint
	''' <summary>
	''' Members are listed alphabetically and take their numbers only from the explicit values, so a
	''' new member needs an unused number rather than a position; the lowest free code is 6.
	''' </summary>
	<Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Runtime.Serialization.DataContract(Name:="ChoicePointStatus")> _
	Public Enum ChoicePointStatus			
		<System.Runtime.Serialization.EnumMember(Value:="3")> Completed = 3
		<System.Runtime.Serialization.EnumMember(Value:="4")> Deleted = 4
		<System.Runtime.Serialization.EnumMember(Value:="1")> Exported = 1
		<System.Runtime.Serialization.EnumMember(Value:="5")> Manual = 5
		<System.Runtime.Serialization.EnumMember(Value:="0")> Pending = 0
		<System.Runtime.Serialization.EnumMember(Value:="2")> Sent = 2
	End Enum
End Namespace
