' Indexes the parameters used when transmitting: an application path, its arguments, an import
' file, a session INI and a session ID, at positions 0 through 4.
Namespace Enums.ThirdParty.ChoicePoint
	''' <summary>
	''' Every member has an explicit value, so source order is free to differ from numeric order, as
	''' AppArgs = 1 listed ahead of AppPath = 0 shows.
	''' </summary>
	<Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Runtime.Serialization.DataContract(Name:="CPTransmitParams")> _
	Public Enum CPTransmitParams As Integer		
		<System.Runtime.Serialization.EnumMember(Value:="1")> AppArgs = 1
		<System.Runtime.Serialization.EnumMember(Value:="0")> AppPath = 0
		<System.Runtime.Serialization.EnumMember(Value:="2")> ImportFile = 2
		<System.Runtime.Serialization.EnumMember(Value:="4")> SessionID = 4
		<System.Runtime.Serialization.EnumMember(Value:="3")> SessionINI = 3
	End Enum
End Namespace
