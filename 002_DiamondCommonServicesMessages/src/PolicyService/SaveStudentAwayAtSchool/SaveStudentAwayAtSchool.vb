' Defines the messages that save the students away at school for a policy image. The request
' carries the policy id, the image number and an InsCollection of StudentAwayAtSchool, and the
' response returns a success flag. Request and Response bind the data classes to the generic base
' message types.
Namespace PolicyService.SaveStudentAwayAtSchool

#Region "Request"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A zero policy id or image number is omitted and reads back as zero.
		''' </summary>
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
		''' A Nothing collection is omitted and arrives as Nothing, whereas an empty collection is
		''' written with no entries.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="Students", EmitDefaultValue:=False)>
		Private m_Students As Common.Objects.InsCollection(Of Common.Objects.Policy.StudentAwayAtSchool)
		Public Property Students() As Common.Objects.InsCollection(Of Common.Objects.Policy.StudentAwayAtSchool)
			Get
				Return Me.m_Students
			End Get
			Set
				Me.m_Students = value
			End Set
		End Property

	End Class

#End Region

#Region "Response"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False outcome and a missing element both deserialize to False.
		''' </summary>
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

	End Class

#End Region

#Region "Request"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="SaveStudentAwayAtSchool.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="SaveStudentAwayAtSchool.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
