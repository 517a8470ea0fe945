' Defines the request and response messages for a DC policy lookup. The request carries client
' credentials and a DCLookupResult used as search criteria, and the response returns a collection
' of DCLookupResult items. Request and Response wrap these data classes through the generic
' message base classes. DataContractSerializer skips constructors and field initializers when it
' deserializes, so getters rebuild empty objects and the callback methods restore empty strings
' when the wire left a member out.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.DC

Namespace ThirdPartyService.IntegrationServicesLookupDCPolicy
<DataContract, KnownType(GetType(DCLookupResult))>
Public Class RequestData
	Inherits RequestDataBase

	''' <summary>
	''' Blank credentials are sent as absent members: OnSerializingMethod turns whitespace-only text
	''' into Nothing, and EmitDefaultValue:=False then leaves that member out of the message.
	''' </summary>
	<DataMember(Name:="ClientUserName", EmitDefaultValue:=False)> Private m_ClientUserName As String = String.Empty
	<DataMember(Name:="ClientPassword", EmitDefaultValue:=False)> Private m_ClientPassword As String = String.Empty
	<DataMember(Name:="LookupDCPolicySearchCriteria", EmitDefaultValue:=False)> Private m_LookupDCPolicySearchCriteria As New DCLookupResult()

	Property ClientUserName() As String
		Get
			Return m_ClientUserName
		End Get
		Set
			m_ClientUserName = Value
		End Set
	End Property

	Property ClientPassword() As String
		Get
			Return m_ClientPassword
		End Get
		Set
			m_ClientPassword = Value
		End Set
	End Property

	Property LookupDCPolicySearchCriteria() As DCLookupResult
		Get
			' Deserialization bypasses the field initializer, so a message without this member
			' leaves the field Nothing, and the getter then returns a fresh, empty criteria
			' object.
			If m_LookupDCPolicySearchCriteria Is Nothing Then
				m_LookupDCPolicySearchCriteria = New DCLookupResult()
			End If
			Return m_LookupDCPolicySearchCriteria
		End Get
		Set
			m_LookupDCPolicySearchCriteria = Value
		End Set
	End Property

	<OnSerializing()>
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		If String.IsNullOrWhiteSpace(m_ClientUserName) Then m_ClientUserName = Nothing
		If String.IsNullOrWhiteSpace(m_ClientPassword) Then m_ClientPassword = Nothing

	End Sub

	''' <summary>
	''' Runs after writing and puts String.Empty back so the object stays usable, but a credential
	''' that held only spaces comes back as an empty string, not its old text.
	''' </summary>
	<OnSerialized()>
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		If m_ClientUserName Is Nothing Then m_ClientUserName = String.Empty
		If m_ClientPassword Is Nothing Then m_ClientPassword = String.Empty
	End Sub

	''' <summary>
	''' A received message missing either credential leaves that field Nothing, which is replaced
	''' here so callers never see Nothing.
	''' </summary>
	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		If m_ClientUserName Is Nothing Then m_ClientUserName = String.Empty
		If m_ClientPassword Is Nothing Then m_ClientPassword = String.Empty
	End Sub
End Class

<DataContract, KnownType(GetType(DCLookupResult))>
Public Class ResponseData
	Inherits ResponseDataBase

	<DataMember(Name:="Results", EmitDefaultValue:=False)> Private m_Results As New InsCollection(Of DCLookupResult)

	Property Results() As InsCollection(Of DCLookupResult)
		Get
			If m_Results Is Nothing Then
				m_Results = New InsCollection(Of DCLookupResult)
			End If
			Return m_Results
		End Get
		Set
			m_Results = Value
		End Set
	End Property

	<OnSerializing()>
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

	End Sub

	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

	End Sub

End Class

''' <summary>
''' Public request object for IntegrationServicesLookupDCPolicy.
''' </summary>
<MessageContract(WrapperName:="IntegrationServicesLookupDCPolicy.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="IntegrationServicesLookupDCPolicy.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
