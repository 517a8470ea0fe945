' Returns a CustomerCompanyStateLOB together with a Success flag.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.SaveNewCustomerCompanyStateLOB

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Omitted when Nothing.
		''' </summary>
		<DataMember(Name:="CustomerCompanyStateLOB", EmitDefaultValue:=False)> _
		 Public Property CustomerCompanyStateLOB() As CustomerCompanyStateLOB

		''' <summary>
		''' Omitted when False; a reply carrying neither member reads as Nothing and False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Public Property Success() As Boolean
	End Class

	<MessageContract(WrapperName:="SaveNewCustomerCompanyStateLOB.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
