' Message contracts for loading the residence records of one policy. RequestData carries the
' PolicyId, ResponseData returns a Success flag and a ResidenceInfo collection, and Request and
' Response wrap them for WCF.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ResidenceInfoService.LoadAll

#Region "Request Data"
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		''' <summary>Policy the Residence Infos belong to</summary>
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
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Policy.ResidenceInfo))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' New initializes this field only when the object is constructed in code. A deserialized
		''' response whose sender left out the member has Nothing here, and ResidenceInfos then
		''' returns Nothing.
		''' </summary>
		<DataMember(Name:="ResidenceInfos", EmitDefaultValue:=False)>
		Private m_ResidenceInfos As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ResidenceInfo)

		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>
		''' This property is read-only, so the response is filled by adding to this collection
		''' rather than by replacing it.
		''' </summary>
		Public ReadOnly Property ResidenceInfos As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.ResidenceInfo)
			Get
				Return Me.m_ResidenceInfos
			End Get
		End Property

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
