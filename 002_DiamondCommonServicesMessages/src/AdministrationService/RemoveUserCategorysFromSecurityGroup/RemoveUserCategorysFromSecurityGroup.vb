' Carries the request and reply for removing user categories from a security group. RequestData
' holds SecurityGroupId and the UserCategory records to remove, and ResponseData holds a Success
' flag. Request and Response wrap these payloads through their generic bases, under the
' RemoveUserCategorysFromSecurityGroup wrapper names.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Services.Objects

Namespace AdministrationService.RemoveUserCategorysFromSecurityGroup
#Region " Request Data "

	''' <summary>
	''' KnownType registers UserCategory so that the items of UserCategorys serialize and
	''' deserialize.
	''' </summary>
	<DataContract()> <KnownType(GetType(UserCategory))>
	Public Class RequestData
		Inherits RequestDataBase
#Region " Private Member Variables "
		''' <summary>
		''' A SecurityGroupId of 0 is not emitted and is read back as 0.
		''' </summary>
		<DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)> _
		Private m_SecurityGroupId As Integer
		''' <summary>
		''' Serialized under the member name UserCategorys exactly as spelled, so sender and
		''' receiver must use that element name.
		''' </summary>
		<DataMember(Name:="UserCategorys", EmitDefaultValue:=False)> _
		Private m_UserCategorys As InsCollection(Of UserCategory)
#End Region

#Region " Public Properties "
		Public Property SecurityGroupId() As Integer
			Get
				Return m_SecurityGroupId
			End Get
			Set(ByVal value As Integer)
				m_SecurityGroupId = value
			End Set
		End Property
		Public Property UserCategorys() As InsCollection(Of UserCategory)
			Get
				' The getter never returns Nothing: a missing or Nothing collection is replaced by
				' an empty one on first read, so callers can add categories or loop over them
				' directly.
				If m_UserCategorys Is Nothing Then
					m_UserCategorys = New InsCollection(Of UserCategory)
				End If
				Return m_UserCategorys
			End Get
			Set(ByVal value As InsCollection(Of UserCategory))
				m_UserCategorys = value
			End Set
		End Property
#End Region

#Region " Serialization "
		''' <summary>
		''' Invoked by the serializer before writing; OnSerializedMethod and OnDeserializedMethod
		''' follow after writing and after reading.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub
#End Region
	End Class

#End Region

#Region " Response Data "

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase
#Region " Private Member Variables "
		''' <summary>
		''' False is the default, so it is omitted when serialized and arrives as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
#End Region

#Region " Public Properties "
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property
#End Region

	End Class

#End Region

	''' <summary>
	''' This class holds the Request Message for the RemoveUserCategorysFromSecurityGroup API Service.
	''' </summary>
	<MessageContract(WrapperName:="RemoveUserCategorysFromSecurityGroup.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the RemoveUserCategorysFromSecurityGroup API Service.
	''' </summary>
	<MessageContract(WrapperName:="RemoveUserCategorysFromSecurityGroup.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
