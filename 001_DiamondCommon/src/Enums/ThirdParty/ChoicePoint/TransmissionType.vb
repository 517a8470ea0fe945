' Chooses how a request is transmitted, batch or interactive, with NA when neither applies.
Namespace Enums.ThirdParty.ChoicePoint
	<Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Runtime.Serialization.DataContract(Name:="ChoicePointTransmissionType")> _
	Public Enum TransmissionType As Integer
		''' <summary>
		''' NA is set to -1 and the following members keep counting from it, so Batch is 0 and
		''' Interactive is 1, matching their EnumMember strings.
		''' </summary>
		<System.Runtime.Serialization.EnumMember(Value:="-1")> NA = -1
		<System.Runtime.Serialization.EnumMember(Value:="0")> Batch
		<System.Runtime.Serialization.EnumMember(Value:="1")> Interactive
	End Enum
End Namespace
