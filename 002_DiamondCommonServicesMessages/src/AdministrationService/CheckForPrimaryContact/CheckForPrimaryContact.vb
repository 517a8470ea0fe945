' Defines the wire messages for a primary-contact check: a request carrying an agency id and an
' agency producer id, and a response carrying one Boolean answer. RequestData and ResponseData are
' the payloads that Request and Response wrap through their generic base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace AdministrationService.CheckForPrimaryContact

    <DataContract()>
    Public Class RequestData

        Inherits RequestDataBase


		''' <summary>
		''' EmitDefaultValue False drops a zero id from the message, so a receiver reads an omitted
		''' value and an explicit 0 alike as 0.
		''' </summary>
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
		Private m_AgencyId As Integer

		<DataMember(Name:="AgencyProducerID", EmitDefaultValue:=False)>
		Private m_AgencyProducerID As Integer

		Public Property AgencyId() As Integer
			Get
				Return m_AgencyId
			End Get
			Set(ByVal value As Integer)
				m_AgencyId = value
			End Set
		End Property

		Public Property AgencyProducerID() As Integer
			Get
				Return m_AgencyProducerID
			End Get
			Set(ByVal value As Integer)
				m_AgencyProducerID = value
			End Set
		End Property

	End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


		''' <summary>
		''' A False answer is never written out; the receiver still gets False because the field
		''' stays at its default.
		''' </summary>
		<DataMember(Name:="IsCheckForPrimaryContact", EmitDefaultValue:=False)>
		Private m_IsCheckForPrimaryContact As Boolean

		Public Property IsCheckForPrimaryContact() As Boolean
			Get
				Return m_IsCheckForPrimaryContact
			End Get
			Set(ByVal value As Boolean)
				m_IsCheckForPrimaryContact = value
			End Set
		End Property
	End Class

    <MessageContract(WrapperName:="CheckForPrimaryContact.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CheckForPrimaryContact.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
