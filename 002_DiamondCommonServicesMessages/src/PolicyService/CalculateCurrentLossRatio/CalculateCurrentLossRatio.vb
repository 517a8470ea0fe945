' Describes the messages for working out a policy's current loss ratio. The request names the
' policy, the image number, a loss ratio type and a by-term flag. The response returns a success
' flag together with a single loss ratio, a collection of them, or both. Request and Response bind
' the data classes to the generic base message types under their WCF wrapper names.
Namespace PolicyService.CalculateCurrentLossRatio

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

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Int32
		Public Property PolicyImageNum() As Int32
			Get
				Return Me.m_PolicyImageNum
			End Get
			Set
				Me.m_PolicyImageNum = value
			End Set
		End Property

		''' <summary>
		''' The enum's default is zero, so a LossRatioTypeId equal to zero omits the element, and
		''' the receiver reads zero back.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="LossRatioTypeId", EmitDefaultValue:=False)>
		Private m_LossRatioTypeId As Common.Enums.LossRatio.LossRatioType
		Public Property LossRatioTypeId() As Common.Enums.LossRatio.LossRatioType
			Get
				Return Me.m_LossRatioTypeId
			End Get
			Set
				Me.m_LossRatioTypeId = value
			End Set
		End Property

		''' <summary>
		''' False is not written, so a request that never sets ByTerm is read as False.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ByTerm", EmitDefaultValue:=False)>
		Private m_ByTerm As Boolean
		Public Property ByTerm() As Boolean
			Get
				Return Me.m_ByTerm
			End Get
			Set
				Me.m_ByTerm = value
			End Set
		End Property

	End Class

#End Region

#Region "Response"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set
				Me.m_Success = value
			End Set
		End Property

		''' <summary>
		''' LossRatio and LossRatios are separate members. A Nothing value for either one is omitted
		''' and arrives as Nothing, so readers should check each before using it.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="LossRatio", EmitDefaultValue:=False)>
		Private m_LossRatio As Common.Objects.Policy.LossRatio
		Public Property LossRatio() As Common.Objects.Policy.LossRatio
			Get
				Return Me.m_LossRatio
			End Get
			Set
				Me.m_LossRatio = value
			End Set
		End Property

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="LossRatios", EmitDefaultValue:=False)>
		Private m_LossRatios As Common.Objects.InsCollection(Of Common.Objects.Policy.LossRatio)
		Public Property LossRatios() As Common.Objects.InsCollection(Of Common.Objects.Policy.LossRatio)
			Get
				Return Me.m_LossRatios
			End Get
			Set
				Me.m_LossRatios = value
			End Set
		End Property

	End Class

#End Region

#Region "Request"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="CalculateCurrentLossRatio.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="CalculateCurrentLossRatio.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
