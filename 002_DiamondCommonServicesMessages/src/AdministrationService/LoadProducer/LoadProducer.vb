' Carries the request and reply for loading one agency producer. The request names the producer by
' AgencyProducerId and says whether license information should be included, and the reply returns
' a single AgencyProducer. Request and Response wrap these payloads through their generic bases,
' under the LoadProducer wrapper names.
Imports System.Xml.Serialization
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Services.Objects

Namespace AdministrationService.LoadProducer
#Region " Request/Response Data "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
#Region " Private Member Variables "

		''' <summary>
		''' An id of 0 is the Integer default, so it is not written to the message and reads back as
		''' 0.
		''' </summary>
		<DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> _
		Private m_AgencyProducerId As Integer

		''' <summary>
		''' False is omitted from the message, so leaving the flag unset and setting it to False
		''' reach the service identically.
		''' </summary>
		<DataMember(Name:="IncludeLicenseInformation", EmitDefaultValue:=False)> _
		Private m_IncludeLicenseInformation As Boolean
#End Region

#Region " Public Properties "

		Public Property AgencyProducerId() As Integer
			Get
				Return m_AgencyProducerId
			End Get
			Set(ByVal value As Integer)
				m_AgencyProducerId = value
			End Set
		End Property

		Public Property IncludeLicenseInformation() As Boolean
			Get
				Return m_IncludeLicenseInformation
			End Get
			Set(ByVal value As Boolean)
				m_IncludeLicenseInformation = value
			End Set
		End Property


#End Region

	End Class

	''' <summary>
	''' KnownType lets the serializer handle the AgencyProducer carried in the reply.
	''' </summary>
	<DataContract()> <KnownType(GetType(AgencyProducer))>
	Public Class ResponseData
		Inherits ResponseDataBase
#Region " Private Member Variables "

		<DataMember(Name:="AgencyProducer", EmitDefaultValue:=False)> _
		Private m_AgencyProducer As AgencyProducer
#End Region

#Region " Public Properties "

		''' <summary>
		''' There is no lazy creation, so this returns Nothing when the reply carried no producer,
		''' and callers must check before use.
		''' </summary>
		Public Property AgencyProducer() As AgencyProducer
			Get
				Return m_AgencyProducer
			End Get
			Set(ByVal value As AgencyProducer)
				m_AgencyProducer = value
			End Set
		End Property

#End Region

#Region " Serialization "
		''' <summary>
		''' Runs just before the reply is serialized; OnSerializedMethod follows after writing and
		''' OnDeserializedMethod after reading.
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

#Region " Request/Response Message "
	''' <summary>
	''' This class holds the Request Message for the LoadProducer API Service.
	''' </summary>
	<MessageContract(WrapperName:="LoadProducer.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' This class holds the Response Message for the LoadProducer API Service.
	''' </summary>
	<MessageContract(WrapperName:="LoadProducer.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
#End Region

End Namespace
