' Holds the customer id sent to the load-all-modules-by-customer operation.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadAllModulesByCustomer

	<DataContract()> _
   Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Short, so ids go up to 32767; 0 is omitted.
		''' </summary>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
	Public Property CustomerId() As Short

	End Class

End Namespace
