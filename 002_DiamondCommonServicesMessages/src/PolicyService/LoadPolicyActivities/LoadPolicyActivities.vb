' Defines the messages that load policy activities. The request passes a list of activity group
' strings with an agency id and a company id. The response returns a dictionary from string keys
' to collections of PolicyActivity. Request and Response bind the data classes to the generic base
' message types.
Namespace PolicyService.LoadPolicyActivities

#Region "Request"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A Nothing list is omitted and arrives as Nothing, while an empty list is sent with no
		''' entries.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ActivityGroups", EmitDefaultValue:=False)>
		Private m_ActivityGroups As List(Of String)
		Public Property ActivityGroups() As List(Of String)
			Get
				Return Me.m_ActivityGroups
			End Get
			Set
				Me.m_ActivityGroups = value
			End Set
		End Property

		''' <summary>
		''' A zero agency or company id is omitted and reads back as zero.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="AgencyId", EmitDefaultValue:=False)>
		Private m_AgencyId As Int32
		Public Property AgencyId() As Int32
			Get
				Return Me.m_AgencyId
			End Get
			Set
				Me.m_AgencyId = value
			End Set
		End Property

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="CompanyId", EmitDefaultValue:=False)>
		Private m_CompanyId As Int32
		Public Property CompanyId() As Int32
			Get
				Return Me.m_CompanyId
			End Get
			Set
				Me.m_CompanyId = value
			End Set
		End Property

	End Class

#End Region

#Region "Response"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The serializer writes the dictionary as a sequence of key and value pairs. Keys are
		''' unique in a Dictionary, so each string maps to exactly one collection. A Nothing
		''' dictionary is omitted.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyActivitiesDictionary", EmitDefaultValue:=False)>
		Private m_PolicyActivitiesDictionary As Dictionary(Of String, Common.Objects.InsCollection(Of Common.Objects.Policy.PolicyActivity))
		Public Property PolicyActivitiesDictionary() As Dictionary(Of String, Common.Objects.InsCollection(Of Common.Objects.Policy.PolicyActivity))
			Get
				Return Me.m_PolicyActivitiesDictionary
			End Get
			Set
				Me.m_PolicyActivitiesDictionary = value
			End Set
		End Property

	End Class

#End Region

#Region "Request"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="LoadPolicyActivities.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="LoadPolicyActivities.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
