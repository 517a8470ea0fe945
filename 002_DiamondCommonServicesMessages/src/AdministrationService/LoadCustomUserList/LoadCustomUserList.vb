' Carries the request and reply for loading a user list filtered by department. RequestData holds
' DepartmentId, which starts at -1 for newly built requests. ResponseData returns User records in
' a collection that is created on first read. Request and Response wrap these payloads under the
' LoadCustomUserList wrapper names.
Imports Diamond.Common.Services.Objects
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadCustomUserList
#Region " Request/Response Data "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Constructors "

		''' <summary>
		''' Construction sets DepartmentId to -1. DataContractSerializer does not run constructors
		''' when reading, so a deserialized request takes its value from the message instead.
		''' </summary>
		Public Sub New()
			m_DepartmentId = -1
		End Sub

#End Region
#Region " Private Member Variables "

		''' <summary>
		''' EmitDefaultValue True makes the serializer always write DepartmentId, including 0, so
		''' whatever value the caller holds, -1 or otherwise, reaches the service.
		''' </summary>
		<DataMember(Name:="DepartmentId", EmitDefaultValue:=True)> _
		Private m_DepartmentId As Integer
#End Region

#Region " Public Properties "

		Public Property DepartmentId() As Integer
			Get
				Return m_DepartmentId
			End Get
			Set(ByVal value As Integer)
				m_DepartmentId = value
			End Set
		End Property

#End Region

#Region " Serialization "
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

	''' <summary>
	''' KnownType registers User with the serializer for the items in Users.
	''' </summary>
	<DataContract()> <KnownType(GetType(User))>
	Public Class ResponseData
		Inherits ResponseDataBase
#Region " Private Member Variables "

		<DataMember(Name:="Users", EmitDefaultValue:=False)> _
		Private m_Users As InsCollection(Of User)
#End Region

#Region " Public Properties "

		''' <summary>
		''' The property is read-only for callers, while the serializer fills the private field
		''' directly. Callers add users to the returned collection, which this getter creates empty
		''' when it is absent.
		''' </summary>
		Public ReadOnly Property Users() As InsCollection(Of User)
			Get
				If m_Users Is Nothing Then
					m_Users = New InsCollection(Of User)()
				End If
				Return m_Users
			End Get
		End Property

#End Region

#Region " Serialization "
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

#Region " Request/Response Message "
	''' <summary>
	''' This class holds the Request Message for the LoadCustomUserList API Service.
	''' </summary>
	<MessageContract(WrapperName:="LoadCustomUserList.Request")> _
Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the LoadCustomUserList API Service.
	''' </summary>
	<MessageContract(WrapperName:="LoadCustomUserList.Response")> _
Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
#End Region

End Namespace
