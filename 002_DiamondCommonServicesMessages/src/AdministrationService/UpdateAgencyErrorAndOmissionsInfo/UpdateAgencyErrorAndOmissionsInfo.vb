' Defines the request for updating errors-and-omissions details across agency groups, plus a
' response with no members of its own. The request lists agency group ids together with a claim
' limit, a policy expiration date and a policy-in-file flag, and Request and Response wrap these
' payloads.
#Region " Imports "

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Services.Objects

#End Region

Namespace AdministrationService.UpdateAgencyErrorAndOmissionsInfo

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Public Properties "
		''' <summary>
		''' Gets or sets the agency group ids.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property AgencyGroupIdentifiers As IEnumerable(Of Integer)

		''' <summary>
		''' Gets or sets the claim limit.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property ClaimLimit As String

		''' <summary>
		''' An unset expiration date holds Date's default value and is left out of the message.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property PolicyExpirationDate As Date

		''' <summary>
		''' False is omitted, so an unset flag and an explicit False look the same to the service.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property PolicyInFile As Boolean
#End Region

	End Class

	''' <summary>
	''' ResponseData declares no members, so the reply carries only what its base class contributes.
	''' </summary>
	<DataContract()> <KnownType(GetType(AgencyGroup))>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="UpdateAgencyErrorAndOmissionsInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="UpdateAgencyErrorAndOmissionsInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
