' Open (1) and Closed (2) status values for XML, SOAP and data contract serialization. Zero is not
' a member, so a default-initialized value matches neither status.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Workflow
	''' <summary>
	''' Workflow status values
	''' </summary>
	<Serializable>
	<XmlType([Namespace]:="http://www.ralrolor.com/common/enums/workflow")>
	<XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/workflow")>
	<SoapType([Namespace]:="http://www.ralrolor.com/common/enums/workflow")>
	<DataContract(Name:="WorkflowStatus")>
	Public Enum WorkflowStatus
		<EnumMember(Value:="2")> Closed = 2
		<EnumMember(Value:="1")> Open = 1
	End Enum
End Namespace
