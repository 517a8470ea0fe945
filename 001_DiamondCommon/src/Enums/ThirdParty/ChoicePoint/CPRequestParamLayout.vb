' Numbers the fields of a request parameter layout. Each member is pinned to an explicit integer
' from 0 to 12, so the alphabetical order of the list decides no value.
Namespace Enums.ThirdParty.ChoicePoint
	''' <summary>
	''' The XML, SOAP and data-contract attributes place the type in one shared namespace.
	''' XmlSerializer writes member names, while DataContractSerializer writes the EnumMember
	''' string, which here always equals the integer, so renaming a member changes only the XML
	''' form.
	''' </summary>
	<Serializable(), System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://www.ralrolor.com/common/enums/thirdparty/choicepoint"), System.Runtime.Serialization.DataContract(Name:="CPRequestParamLayout")> _
	Public Enum CPRequestParamLayout As Integer			
		<System.Runtime.Serialization.EnumMember(Value:="7")> AddedDate = 7
		<System.Runtime.Serialization.EnumMember(Value:="0")> CompanyStateLOB = 0
		<System.Runtime.Serialization.EnumMember(Value:="9")> DLN = 9
		<System.Runtime.Serialization.EnumMember(Value:="8")> DOB = 8
		<System.Runtime.Serialization.EnumMember(Value:="4")> DriverNum = 4
		<System.Runtime.Serialization.EnumMember(Value:="11")> LocationNum = 11
		<System.Runtime.Serialization.EnumMember(Value:="5")> NameID = 5
		<System.Runtime.Serialization.EnumMember(Value:="2")> PolicyID = 2
		<System.Runtime.Serialization.EnumMember(Value:="3")> PolicyImage_num = 3
		<System.Runtime.Serialization.EnumMember(Value:="10")> SSN = 10
		<System.Runtime.Serialization.EnumMember(Value:="1")> StateID = 1
		<System.Runtime.Serialization.EnumMember(Value:="6")> UserID = 6
		<System.Runtime.Serialization.EnumMember(Value:="12")> VehicleNum = 12
	End Enum
End Namespace
