' Carries the request and reply for removing companies from a security group. RequestData names
' the group by SecurityGroupId and lists the Company records to remove, and ResponseData returns a
' Success flag. Company is the static-data type and is written with its Global-qualified name
' throughout. Request and Response wrap these payloads under the RemoveCompaniesFromSecurityGroup
' wrapper names.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Services.Objects

Namespace AdministrationService.RemoveCompaniesFromSecurityGroup
#Region " Request Data "

	''' <summary>
	''' KnownType registers the static-data Company type so that collection items of that type
	''' serialize and deserialize.
	''' </summary>
	<DataContract()> <KnownType(GetType(Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company))>
	Public Class RequestData
		Inherits RequestDataBase
#Region " Private Member Variables "
		''' <summary>
		''' A SecurityGroupId of 0 is the Integer default, so it is omitted and arrives as 0.
		''' </summary>
		<DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)> _
		Private m_SecurityGroupId As Integer
		''' <summary>
		''' A Nothing collection is omitted, while an empty collection is still written as an empty
		''' element.
		''' </summary>
		<DataMember(Name:="Companies", EmitDefaultValue:=False)> _
		Private m_Companies As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)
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
		Public Property Companies() As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)
			Get
				' Lazily creates an empty collection, so callers can add companies directly. A
				' deserialized request with no Companies element still yields an empty list when
				' read.
				If m_Companies Is Nothing Then
					m_Companies = New InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company)
				End If
				Return m_Companies
			End Get
			Set(ByVal value As InsCollection(Of Global.Diamond.Common.StaticDataManager.Objects.SystemData.Company))
				m_Companies = value
			End Set
		End Property
#End Region

#Region " Serialization "
		''' <summary>
		''' The serializer calls this before writing the request, then OnSerializedMethod after
		''' writing and OnDeserializedMethod after reading.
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
		''' False is the default, so it is omitted from the reply and reads back as False.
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
	''' This class holds the Request Message for the RemoveCompaniesFromSecurityGroup API Service.
	''' </summary>
	<MessageContract(WrapperName:="RemoveCompaniesFromSecurityGroup.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the RemoveCompaniesFromSecurityGroup API Service.
	''' </summary>
	<MessageContract(WrapperName:="RemoveCompaniesFromSecurityGroup.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
