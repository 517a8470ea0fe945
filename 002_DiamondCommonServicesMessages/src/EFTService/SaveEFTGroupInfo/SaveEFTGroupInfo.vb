' Defines the messages for saving an EFT group together with its company links, with a response
' that reports success. The link collection is created lazily by its getter, while the group
' object is sent only when it has been set.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EFTService.SaveEFTGroupInfo

	''' <summary>
	''' KnownType registers EftGroupCompany so link items in the collection deserialize correctly.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Objects.EFT.EftGroupCompany))>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A Nothing group is omitted and arrives as Nothing. Unlike the links, this field has no
		''' lazy default.
		''' </summary>
		<DataMember(Name:="EFTGroup", EmitDefaultValue:=False)>
		Private m_EFTGroup As Objects.EFT.EftGroup

		''' <summary>
		''' Reading EFTGroupCompanyLinks while this field is Nothing creates and stores an empty
		''' collection, so links can be added through the getter on a new request. A request whose
		''' links were never touched sends no links member.
		''' </summary>
		<DataMember(Name:="EFTGroupCompanyLinks", EmitDefaultValue:=False)>
		Private m_EFTGroupCompanyLinks As Objects.InsCollection(Of Objects.EFT.EftGroupCompany)

		Public Property EFTGroup() As Objects.EFT.EftGroup
			Get
				Return m_EFTGroup
			End Get
			Set(ByVal value As Objects.EFT.EftGroup)
				m_EFTGroup = value
			End Set
		End Property

		Public Property EFTGroupCompanyLinks() As Objects.InsCollection(Of Objects.EFT.EftGroupCompany)
			Get
				If m_EFTGroupCompanyLinks Is Nothing Then m_EFTGroupCompanyLinks = New Objects.InsCollection(Of Objects.EFT.EftGroupCompany)
				Return m_EFTGroupCompanyLinks
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.EFT.EftGroupCompany))
				m_EFTGroupCompanyLinks = value
			End Set
		End Property
#Region "Service Serializable"
#Region "OnSerializing"
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

#End Region
#Region "OnSerialized"
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

#End Region
#Region "OnDeserialized"
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub

#End Region
#End Region

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False result is not emitted, and the receiver gets False as the default.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
	End Class
	<MessageContract(WrapperName:="SaveEFTGroupInfo.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="SaveEFTGroupInfo.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace
