Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveSecurityGroupIPAddressRestrictions

	''' <summary>
	''' This class holds the Request Data for the SaveSecurityGroupIPAddressRestrictions API Service.
	''' </summary>
	<DataContract()> <KnownType(GetType(SecurityGroupIPAddressRestriction))>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Exposed Methods and Functions "

		''' <summary>
		''' Gets or sets the SecurityGroupId
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property SecurityGroupId As Integer

		''' <summary>
		''' Gets or sets the Items
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property Items As InsCollection(Of SecurityGroupIPAddressRestriction)

#End Region

	End Class

	''' <summary>
	''' This class holds the Response Data for the SaveSecurityGroupIPAddressRestrictions API Service.
	''' </summary>
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Exposed Methods and Functions "

		''' <summary>
		''' Gets or Sets the Result from the Service.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property Result As Boolean

#End Region

	End Class

	''' <summary>
	''' This class holds the Request Message for the SaveSecurityGroupIPAddressRestrictions API Service.
	''' </summary>
	<MessageContract(WrapperName:="SaveSecurityGroupIPAddressRestrictions.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the SaveSecurityGroupIPAddressRestrictions API Service.
	''' </summary>
	<MessageContract(WrapperName:="SaveSecurityGroupIPAddressRestrictions.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
