' Message contracts for loading the employment records of one policy over WCF. A caller fills
' RequestData.PolicyId and wraps it in Request. The service answers with a Response whose
' ResponseData holds a Success flag and two collections, one of applicant employment infos and one
' of employment infos. Every member uses EmitDefaultValue False, so a zero id, a False flag or a
' Nothing collection is left out of the message and arrives as the type's default.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EmployInfoService.LoadAll

#Region "Request Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		''' <summary>Policy the employment infos belong to</summary>
		Public Property PolicyId As Integer
			Get
				Return Me.m_PolicyId
			End Get
			Set(value As Integer)
				Me.m_PolicyId = value
			End Set
		End Property

	End Class
#End Region

#Region "Response Data"
	''' <summary>
	''' KnownType registers both element types so the serializer can resolve them when it reads the
	''' two collections.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Policy.Employment))>
	<KnownType(GetType(Diamond.Common.Objects.Policy.ApplicantEmployInfo))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' The New initializer runs only when the object is built by a constructor. The serializer
		''' does not run it when it rebuilds a response, so after deserialization this field is
		''' Nothing if the sender left the member out.
		''' </summary>
		<DataMember(Name:="ApplicantEmployInfos", EmitDefaultValue:=False)>
		Private m_ApplicantEmployInfos As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ApplicantEmployInfo)

		''' <summary>
		''' Unlike the field above, this collection starts as Nothing, so it must be assigned before
		''' items are added.
		''' </summary>
		<DataMember(Name:="EmploymentInfo", EmitDefaultValue:=False)>
		Private m_EmploymentInfo As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Employment)


		''' <summary>Indicates whether or not the call was successful.</summary>
		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>Applicant employment informations</summary>
		Public Property ApplicantEmployInfos As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ApplicantEmployInfo)
			Get
				Return Me.m_ApplicantEmployInfos
			End Get
			Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ApplicantEmployInfo))
				Me.m_ApplicantEmployInfos = value
			End Set
		End Property


		''' <summary>Employment info objects found by the filters.</summary>
		Public Property EmploymentInfo As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Employment)
			Get
				Return Me.m_EmploymentInfo
			End Get
			Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Employment))
				Me.m_EmploymentInfo = value
			End Set
		End Property

#Region "Serializing Events"

		''' <summary>
		''' The serializer calls these three hooks before writing, after writing and after reading.
		''' Their bodies are empty, so no member is changed.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

#End Region

	End Class
#End Region

#Region "Request"
	<MessageContract(WrapperName:="LoadAll.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

#End Region

#Region "Response"
	<MessageContract(WrapperName:="LoadAll.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace
