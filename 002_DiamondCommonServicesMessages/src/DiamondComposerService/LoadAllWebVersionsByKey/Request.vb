' Defines the request for web versions matching CustomerId, CompanyId, StateId and LobId, narrowed
' by version fields and a deleted-records switch; Request wraps RequestData as the message body.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace DiamondComposerService.LoadAllWebVersionsByKey

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		Public Property CustomerId() As Short

		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
		Public Property CompanyId() As Integer

		<DataMember(Name:="StateId", EmitDefaultValue:=False)> _
		Public Property StateId() As Integer

		<DataMember(Name:="LobId", EmitDefaultValue:=False)> _
		Public Property LobId() As Integer

		''' <summary>
		''' EmitDefaultValue True always sends this. The -1 initializer runs only for objects made
		''' with New, since the data contract serializer skips constructors, so a payload lacking it
		''' yields 0. The same holds for DispositionId and RevisionNum.
		''' </summary>
		<DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=True)> _
		Public Property TargetProductTypeVersionId() As Integer = -1

		<DataMember(Name:="DispositionId", EmitDefaultValue:=True)> _
		  Public Property DispositionId() As Short = -1

		<DataMember(Name:="RevisionNum", EmitDefaultValue:=True)> _
		   Public Property RevisionNum() As Integer = -1

		''' <summary>
		''' Only True is sent.
		''' </summary>
		<DataMember(Name:="IncludeDeletedRecords", EmitDefaultValue:=False)> _
		 Public Property IncludeDeletedRecords() As Boolean

		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		   Public Property UsersId() As Integer

	End Class

	<MessageContract(WrapperName:="LoadAllWebVersionsByKey.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
