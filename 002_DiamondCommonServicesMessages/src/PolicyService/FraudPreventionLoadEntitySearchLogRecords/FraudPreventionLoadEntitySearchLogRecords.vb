' Defines the messages that load the fraud-prevention entity search log records for one policy.
' The request sends a policy id and the response returns the records as a list. Request and
' Response bind the data classes to the generic base message types.
Namespace PolicyService.FraudPreventionLoadEntitySearchLogRecords

#Region "Request"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class RequestData
		Inherits RequestDataBase

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Int32
		Public Property PolicyId() As Int32
			Get
				Return Me.m_PolicyId
			End Get
			Set
				Me.m_PolicyId = value
			End Set
		End Property

	End Class

#End Region

#Region "Response"

    ''' <summary>
    ''' Listing EntitySearchLogRecord as a known type lets the serializer accept it where it appears
    ''' under a more general declared type.
    ''' </summary>
    <Global.System.Runtime.Serialization.DataContractAttribute(), Global.System.Runtime.Serialization.KnownTypeAttribute(GetType(Diamond.Common.Objects.FraudPrevention.EntitySearchLogRecord))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Nothing list is omitted and arrives as Nothing, while an empty list is written with no
		''' entries and arrives empty.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Items", EmitDefaultValue:=False)>
		Private m_Items As List(Of Common.Objects.FraudPrevention.EntitySearchLogRecord)
		Public Property Items() As List(Of Common.Objects.FraudPrevention.EntitySearchLogRecord)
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

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="FraudPreventionLoadEntitySearchLogRecords.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="FraudPreventionLoadEntitySearchLogRecords.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
