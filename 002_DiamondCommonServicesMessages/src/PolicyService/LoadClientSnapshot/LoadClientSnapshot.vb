' Defines the messages that load a client snapshot. The request gives a client id and three
' integer ranges, and the response returns one ClientSnapshot. Request and Response bind the data
' classes to the generic base message types. The response property creates an empty snapshot on
' first read, so reading it never yields Nothing.
Namespace PolicyService.LoadClientSnapshot

#Region "Request"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class RequestData
		Inherits RequestDataBase

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ClientId", EmitDefaultValue:=False)>
		Private m_ClientId As Int32
		Public Property ClientId() As Int32
			Get
				Return Me.m_ClientId
			End Get
			Set
				Me.m_ClientId = value
			End Set
		End Property

		''' <summary>
		''' Each range is an Int32 with EmitDefaultValue False, so a zero range is omitted and reads
		''' back as zero.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ReinstatementRange", EmitDefaultValue:=False)>
		Private m_ReinstatementRange As Int32
		Public Property ReinstatementRange() As Int32
			Get
				Return Me.m_ReinstatementRange
			End Get
			Set
				Me.m_ReinstatementRange = value
			End Set
		End Property

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimReportedRange", EmitDefaultValue:=False)>
		Private m_ClaimReportedRange As Int32
		Public Property ClaimReportedRange() As Int32
			Get
				Return Me.m_ClaimReportedRange
			End Get
			Set
				Me.m_ClaimReportedRange = value
			End Set
		End Property

		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="LatePayRange", EmitDefaultValue:=False)>
		Private m_LatePayRange As Int32
		Public Property LatePayRange() As Int32
			Get
				Return Me.m_LatePayRange
			End Get
			Set
				Me.m_LatePayRange = value
			End Set
		End Property

	End Class

#End Region

#Region "Response"

	<Global.System.Runtime.Serialization.DataContractAttribute()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The DataMember sits on the field, so the serializer reads the field directly and skips
		''' the lazy getter. A snapshot that was never read or set stays Nothing and is omitted.
		''' </summary>
		<Global.System.Runtime.Serialization.DataMemberAttribute(Name:="ClientSnapshot", EmitDefaultValue:=False)>
		Private m_ClientSnapshot As Diamond.Common.Objects.Policy.ClientSnapshot
		Public Property ClientSnapshot() As Diamond.Common.Objects.Policy.ClientSnapshot
			Get
				' A missing snapshot is replaced with a new empty one on first read, and that same
				' instance is returned on later reads.
				If Me.m_ClientSnapshot Is Nothing Then Me.m_ClientSnapshot = New Diamond.Common.Objects.Policy.ClientSnapshot
				Return Me.m_ClientSnapshot
			End Get
			Set
				Me.m_ClientSnapshot = value
			End Set
		End Property

	End Class

#End Region

#Region "Request"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="LoadClientSnapshot.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

#End Region

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="LoadClientSnapshot.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
