' Defines the messages that load the students away at school for one policy image. The request
' names the policy id and the image number, and the response returns an InsCollection of
' StudentAwayAtSchool. Request and Response bind the data classes to the generic base message
' types.
Namespace PolicyService.LoadStudentAwayAtSchool

#Region "Request"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A zero policy id or image number is omitted and read back as zero, because the field
		''' keeps its default when the element is missing.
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

	End Class

#End Region

#Region "Response"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' This is the same collection type the SaveStudentAwayAtSchool request carries, so a
		''' loaded collection can be assigned there unchanged. A Nothing collection is omitted.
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

#Region "Request"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="LoadStudentAwayAtSchool.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="LoadStudentAwayAtSchool.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
