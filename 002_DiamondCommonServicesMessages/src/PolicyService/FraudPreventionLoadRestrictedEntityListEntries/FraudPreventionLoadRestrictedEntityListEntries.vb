' Defines the messages that load restricted entity list entries. The request has no members of its
' own, and the response returns the entries as a list. Each message is wrapped by the generic base
' types.
Namespace PolicyService.FraudPreventionLoadRestrictedEntityListEntries

#Region "Request"

	''' <summary>
	''' No data members are declared here, so only what RequestDataBase defines goes on the wire.
	''' </summary>
	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class RequestData
		Inherits RequestDataBase


	End Class

#End Region

#Region "Response"

    <Global.System.Runtime.Serialization.DataContractAttribute(), Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(Diamond.Common.Objects.FraudPrevention.RestrictedEntity))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Nothing list is left out and read back as Nothing; an empty list is sent and read back
		''' empty.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Items", EmitDefaultValue:=False)>
		Private m_Items As List(Of Common.Objects.FraudPrevention.RestrictedEntity)
		Public Property Items() As List(Of Common.Objects.FraudPrevention.RestrictedEntity)
			Get
				Return Me.m_Items
			End Get
			Set
				Me.m_Items = value
			End Set
		End Property

	End Class

#End Region

#Region "Request"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="FraudPreventionLoadRestrictedEntityListEntries.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="FraudPreventionLoadRestrictedEntityListEntries.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
