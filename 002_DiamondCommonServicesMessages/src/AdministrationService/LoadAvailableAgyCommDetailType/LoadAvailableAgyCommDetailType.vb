' Defines the request and response messages for a lookup keyed by an AgencyCommissionId and a
' CompanyStateLobId. The response returns an InsCollection of the LoadAvailableAgyCommDetailType
' object type from Diamond.Common.Objects.Policy.Agency. That type shares its name with this
' namespace and with the response member, and spelling out the full name keeps it from resolving
' to the namespace.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAvailableAgyCommDetailType

	   <DataContract()> _
   Public Class RequestData

	   Inherits RequestDataBase


	   ''' <summary>
	   ''' Both ids are sent only when non-zero; a zero id cannot be told apart from one that was
	   ''' never set.
	   ''' </summary>
	   <DataMember(Name:="AgencyCommissionId", EmitDefaultValue:=False)> _
	   Private m_AgencyCommissionId As Integer

	   <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
	   Private m_CompanyStateLobId As Integer


	   Public Property AgencyCommissionId() As Integer
		   Get
			   Return m_AgencyCommissionId
		   End Get
		   Set(ByVal value As Integer)
			   m_AgencyCommissionId = value
		   End Set
	   End Property

	   Public Property CompanyStateLobId() As Integer
		   Get
			   Return m_CompanyStateLobId
		   End Get
		   Set(ByVal value As Integer)
			   m_CompanyStateLobId = value
		   End Set
	   End Property

   End Class
	   ''' <summary>
	   ''' KnownType registers the item type, so collection members deserialize as that class.
	   ''' </summary>
	   <DataContract()> _
<KnownType(GetType(Diamond.Common.Objects.Policy.Agency.LoadAvailableAgyCommDetailType))> _
   Public Class ResponseData

		Inherits ResponseDataBase


		''' <summary>
		''' Nothing is omitted and comes back as Nothing; an empty collection is still written and
		''' comes back empty.
		''' </summary>
		<DataMember(Name:="LoadAvailableAgyCommDetailType", EmitDefaultValue:=False)> _
		Private m_LoadAvailableAgyCommDetailType As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadAvailableAgyCommDetailType)

		Public Property LoadAvailableAgyCommDetailType() As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadAvailableAgyCommDetailType)
			Get
				Return m_LoadAvailableAgyCommDetailType
			End Get
			Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadAvailableAgyCommDetailType))
				m_LoadAvailableAgyCommDetailType = value
			End Set
		End Property
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub
	End Class

	<MessageContract(WrapperName:="LoadAvailableAgyCommDetailType.Request")> _
	Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadAvailableAgyCommDetailType.Response")> _
	Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
