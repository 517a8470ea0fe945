' Carries the request and reply for adding a selected producer to an agency book transfer.
' RequestData names the transfer and the producer by Long identifiers. ResponseData returns
' AgencyBookTransferProducer records in SelectedProducer. Request and Response are typed by these
' payloads through their generic bases, under the AddSelectedProducer wrapper names.
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Objects

Namespace AdministrationService.AddSelectedProducer

#Region " Request Data "

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
#Region " Private Member Variables "
		''' <summary>
		''' An identifier of 0 is the Long default and is not written, so the service sees 0 whether
		''' the caller left it unset or set it to 0.
		''' </summary>
		<DataMember(Name:="AgencyBookTransferID", EmitDefaultValue:=False)> _
		Private m_AgencyBookTransferID As Long
		<DataMember(Name:="AgencyProducerID", EmitDefaultValue:=False)> _
		Private m_AgencyProducerID As Long
#End Region

#Region " Public Properties "
		Public Property AgencyBookTransferID() As Long
			Get
				Return m_AgencyBookTransferID
			End Get
			Set(ByVal value As Long)
				m_AgencyBookTransferID = value
			End Set
		End Property
		Public Property AgencyProducerID() As Long
			Get
				Return m_AgencyProducerID
			End Get
			Set(ByVal value As Long)
				m_AgencyProducerID = value
			End Set
		End Property
#End Region


	End Class

#End Region

#Region " Response Data "

	''' <summary>
	''' KnownType registers AgencyBookTransferProducer with the serializer so collection items of
	''' that type can be written and read.
	''' </summary>
	<DataContract()> <KnownType(GetType(AgencyBookTransferProducer))>
	Public Class ResponseData
		Inherits ResponseDataBase
#Region " Private Member Variables "
		<DataMember(Name:="SelectedProducer", EmitDefaultValue:=False)> _
		Private m_SelectedProducer As InsCollection(Of AgencyBookTransferProducer)
#End Region

#Region " Public Properties "
		''' <summary>
		''' This getter has no lazy creation and returns the field as it is, so it is Nothing until
		''' assigned or deserialized from a message that contains it.
		''' </summary>
		Public Property SelectedProducer() As InsCollection(Of AgencyBookTransferProducer)
			Get
				Return m_SelectedProducer
			End Get
			Set(ByVal value As InsCollection(Of AgencyBookTransferProducer))
				m_SelectedProducer = value
			End Set
		End Property
#End Region

#Region " Serialization "
		''' <summary>
		''' The serializer calls this just before writing the object. It calls OnSerializedMethod
		''' after writing and OnDeserializedMethod once reading completes.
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

	''' <summary>
	''' This class holds the Request Message for the AddSelectedProducer API Service.
	''' </summary>
	<MessageContract(WrapperName:="AddSelectedProducer.Request")> _
Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the AddSelectedProducer API Service.
	''' </summary>
	<MessageContract(WrapperName:="AddSelectedProducer.Response")> _
Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
