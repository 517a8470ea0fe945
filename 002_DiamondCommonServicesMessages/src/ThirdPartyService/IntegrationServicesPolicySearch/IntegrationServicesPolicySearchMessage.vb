' Defines the request and response messages for a policy search. The request carries credentials,
' a search type, nine per-kind search payloads and six flags named UseDefault..., and the response
' returns PolicySearchResult items. Request and Response wrap these data classes through the
' generic message base classes. Because DataContractSerializer skips field initializers on
' deserialization, the getters recreate missing payloads and the result list, and the callback
' methods keep the credentials from being Nothing before and after a message is read or written.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.PolicyService
Imports Diamond.Common.Enums

Namespace ThirdPartyService.IntegrationServicesPolicySearch
<DataContract, KnownType(GetType(SearchByPolicyNumber.RequestData))>
Public Class RequestData
	Inherits RequestDataBase

	''' <summary>
	''' Credentials start as String.Empty so callers never meet Nothing, and the three callback
	''' methods at the end of the class keep that true around serialization.
	''' </summary>
	<DataMember(Name:="ClientUserName", EmitDefaultValue:=False)> Private m_ClientUserName As String = String.Empty
	<DataMember(Name:="ClientPassword", EmitDefaultValue:=False)> Private m_ClientPassword As String = String.Empty
	''' <summary>
	''' This enum field has no initializer. Its zero value is omitted on the wire and also reads
	''' back as zero when the member is absent, so a receiver cannot tell the two cases apart. The
	''' class does not tie this value to any of the payloads below.
	''' </summary>
	<DataMember(Name:="PolicySearchTypeId", EmitDefaultValue:=False)> Private m_PolicySearchTypeId As PolicySearchType
	''' <summary>
	''' All nine payload objects are created up front. EmitDefaultValue:=False only drops reference
	''' members that are Nothing, so a request built with New sends all nine, filled or not.
	''' Assigning Nothing keeps a payload off the wire, but its getter recreates it on the next
	''' read.
	''' </summary>
	<DataMember(Name:="SearchByPolicyNumberRequestData", EmitDefaultValue:=False)> Private m_SearchByPolicyNumberRequestData As New SearchByPolicyNumber.RequestData
	<DataMember(Name:="SearchByNameRequestData", EmitDefaultValue:=False)> Private m_SearchByNameRequestData As New SearchByName.RequestData
	<DataMember(Name:="SearchByFullNameRequestData", EmitDefaultValue:=False)> Private m_SearchByFullNameRequestData As New SearchByFullName.RequestData
	<DataMember(Name:="SearchByAdditionalPolicyHolderRequestData", EmitDefaultValue:=False)> Private m_SearchByAdditionalPolicyHolderRequestData As New SearchByAdditionalPolicyHolder.RequestData
	<DataMember(Name:="SearchByQuoteNumberRequestData", EmitDefaultValue:=False)> Private m_SearchByQuoteNumberRequestData As New SearchByQuoteNumber.RequestData
	<DataMember(Name:="SearchByPhoneNumberRequestData", EmitDefaultValue:=False)> Private m_SearchByPhoneNumberRequestData As New SearchByPhoneNumber.RequestData
	<DataMember(Name:="SearchByAddressRequestData", EmitDefaultValue:=False)> Private m_SearchByAddressRequestData As New SearchByAddress.RequestData
	<DataMember(Name:="SearchByDoingBusinessAsRequestData", EmitDefaultValue:=False)> Private m_SearchByDoingBusinessAsRequestData As New SearchByDoingBusinessAs.RequestData
	<DataMember(Name:="SearchByManuallyCreatedClientIdentifierRequestData", EmitDefaultValue:=False)> Private m_SearchByManuallyCreatedClientIdentifierRequestData As New SearchByManuallyCreatedClientIdentifier.RequestData

	''' <summary>
	''' These six flags start True here, but deserialization skips initializers. True is written
	''' out, False is omitted, and an absent member reads back as False, so a flag the sender leaves
	''' out arrives as False, not as the True a locally built object starts with.
	''' </summary>
	<DataMember(Name:="UseDefaultExcludeCancelledPolicies", EmitDefaultValue:=False)> Private m_UseDefaultExcludeCancelledPolicies As Boolean = True
	<DataMember(Name:="UseDefaultExcludeQuoteImages", EmitDefaultValue:=False)> Private m_UseDefaultExcludeQuoteImages As Boolean = True
	<DataMember(Name:="UseDefaultPartialMatch", EmitDefaultValue:=False)> Private m_UseDefaultPartialMatch As Boolean = True
	<DataMember(Name:="UseDefaultMaximumResultCount", EmitDefaultValue:=False)> Private m_UseDefaultMaximumResultCount As Boolean = True
	<DataMember(Name:="UseDefaultIsLegacyPolicyNumber", EmitDefaultValue:=False)> Private m_UseDefaultIsLegacyPolicyNumber As Boolean = True
	<DataMember(Name:="UseDefaultShowNewestItemsFirst", EmitDefaultValue:=False)> Private m_UseDefaultShowNewestItemsFirst As Boolean = True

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

	Property PolicySearchTypeId() As PolicySearchType
		Get
			Return m_PolicySearchTypeId
		End Get
		Set
			m_PolicySearchTypeId = Value
		End Set
	End Property

	Property SearchByPolicyNumberRequestData() As SearchByPolicyNumber.RequestData
		Get
			' This getter and every payload getter below it follow the same pattern: a payload
			' missing from the message, or set to Nothing, is replaced by a new empty instance on
			' first read, so callers can set its members without a null check.
			If m_SearchByPolicyNumberRequestData Is Nothing Then
				m_SearchByPolicyNumberRequestData = New SearchByPolicyNumber.RequestData
			End If
			Return m_SearchByPolicyNumberRequestData
		End Get
		Set
			m_SearchByPolicyNumberRequestData = Value
		End Set
	End Property

	Property SearchByNameRequestData() As SearchByName.RequestData
		Get
			If m_SearchByNameRequestData Is Nothing Then
				m_SearchByNameRequestData = New SearchByName.RequestData
			End If
			Return m_SearchByNameRequestData
		End Get
		Set
			m_SearchByNameRequestData = Value
		End Set
	End Property

	Property SearchByFullNameRequestData() As SearchByFullName.RequestData
		Get
			If m_SearchByFullNameRequestData Is Nothing Then
				m_SearchByFullNameRequestData = New SearchByFullName.RequestData
			End If
			Return m_SearchByFullNameRequestData
		End Get
		Set
			m_SearchByFullNameRequestData = Value
		End Set
	End Property

	Property SearchByAdditionalPolicyHolderRequestData() As SearchByAdditionalPolicyHolder.RequestData
		Get
			If m_SearchByAdditionalPolicyHolderRequestData Is Nothing Then
				m_SearchByAdditionalPolicyHolderRequestData = New SearchByAdditionalPolicyHolder.RequestData
			End If
			Return m_SearchByAdditionalPolicyHolderRequestData
		End Get
		Set
			m_SearchByAdditionalPolicyHolderRequestData = Value
		End Set
	End Property

	Property SearchByQuoteNumberRequestData() As SearchByQuoteNumber.RequestData
		Get
			If m_SearchByQuoteNumberRequestData Is Nothing Then
				m_SearchByQuoteNumberRequestData = New SearchByQuoteNumber.RequestData
			End If
			Return m_SearchByQuoteNumberRequestData
		End Get
		Set
			m_SearchByQuoteNumberRequestData = Value
		End Set
	End Property

	Property SearchByPhoneNumberRequestData() As SearchByPhoneNumber.RequestData
		Get
			If m_SearchByPhoneNumberRequestData Is Nothing Then
				m_SearchByPhoneNumberRequestData = New SearchByPhoneNumber.RequestData
			End If
			Return m_SearchByPhoneNumberRequestData
		End Get
		Set
			m_SearchByPhoneNumberRequestData = Value
		End Set
	End Property

	Property SearchByAddressRequestData() As SearchByAddress.RequestData
		Get
			If m_SearchByAddressRequestData Is Nothing Then
				m_SearchByAddressRequestData = New SearchByAddress.RequestData
			End If
			Return m_SearchByAddressRequestData
		End Get
		Set
			m_SearchByAddressRequestData = Value
		End Set
	End Property

	Property SearchByDoingBusinessAsRequestData() As SearchByDoingBusinessAs.RequestData
		Get
			If m_SearchByDoingBusinessAsRequestData Is Nothing Then
				m_SearchByDoingBusinessAsRequestData = New SearchByDoingBusinessAs.RequestData
			End If
			Return m_SearchByDoingBusinessAsRequestData
		End Get
		Set
			m_SearchByDoingBusinessAsRequestData = Value
		End Set
	End Property

	Property SearchByManuallyCreatedClientIdentifierRequestData() As SearchByManuallyCreatedClientIdentifier.RequestData
		Get
			If m_SearchByManuallyCreatedClientIdentifierRequestData Is Nothing Then
				m_SearchByManuallyCreatedClientIdentifierRequestData = New SearchByManuallyCreatedClientIdentifier.RequestData
			End If
			Return m_SearchByManuallyCreatedClientIdentifierRequestData
		End Get
		Set
			m_SearchByManuallyCreatedClientIdentifierRequestData = Value
		End Set
	End Property

	''' <summary>
	''' This is a plain pass-through with no substituted value, so the wire rule on the field
	''' decides what a receiver sees.
	''' </summary>
	Property UseDefaultExcludeCancelledPolicies() As Boolean
		Get
			Return m_UseDefaultExcludeCancelledPolicies
		End Get
		Set
			m_UseDefaultExcludeCancelledPolicies = Value
		End Set
	End Property

	Property UseDefaultExcludeQuoteImages() As Boolean
		Get
			Return m_UseDefaultExcludeQuoteImages
		End Get
		Set
			m_UseDefaultExcludeQuoteImages = Value
		End Set
	End Property
	Property UseDefaultPartialMatch() As Boolean
		Get
			Return m_UseDefaultPartialMatch
		End Get
		Set
			m_UseDefaultPartialMatch = Value
		End Set
	End Property


	Property UseDefaultMaximumResultCount() As Boolean
		Get
			Return m_UseDefaultMaximumResultCount
		End Get
		Set
			m_UseDefaultMaximumResultCount = Value
		End Set
	End Property

	Property UseDefaultIsLegacyPolicyNumber() As Boolean
		Get
			Return m_UseDefaultIsLegacyPolicyNumber
		End Get
		Set
			m_UseDefaultIsLegacyPolicyNumber = Value
		End Set
	End Property

	Property UseDefaultShowNewestItemsFirst() As Boolean
		Get
			Return m_UseDefaultShowNewestItemsFirst
		End Get
		Set
			m_UseDefaultShowNewestItemsFirst = Value
		End Set
	End Property

	''' <summary>
	''' Swaps whitespace-only credentials for Nothing just before writing, so they are omitted
	''' rather than sent as blank text.
	''' </summary>
	<OnSerializing()>
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		If String.IsNullOrWhiteSpace(m_ClientUserName) Then m_ClientUserName = Nothing
		If String.IsNullOrWhiteSpace(m_ClientPassword) Then m_ClientPassword = Nothing
	End Sub

	''' <summary>
	''' Restores String.Empty after writing, but a credential that held only spaces stays empty
	''' rather than getting its earlier text back.
	''' </summary>
	<OnSerialized()>
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		If m_ClientUserName Is Nothing Then m_ClientUserName = String.Empty
		If m_ClientPassword Is Nothing Then m_ClientPassword = String.Empty
	End Sub

	''' <summary>
	''' A message that omitted a credential leaves its field Nothing because initializers do not run
	''' on deserialization, so String.Empty is put back here.
	''' </summary>
	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		If m_ClientUserName Is Nothing Then m_ClientUserName = String.Empty
		If m_ClientPassword Is Nothing Then m_ClientPassword = String.Empty
	End Sub

End Class

''' <summary>
''' The known types let the serializer handle PolicySearchResult items and
''' PolicySearch.RequestDataBase instances inside this response.
''' </summary>
<DataContract, KnownType(GetType(PolicySearch.RequestDataBase)), KnownType(GetType(PolicySearchResult))>
Public Class ResponseData
	Inherits ResponseDataBase

	''' <summary>
	''' Unlike the request payloads, this field has no initializer. The getter creates an empty
	''' collection the first time it is read, so a missing result list reads as zero items, never as
	''' Nothing.
	''' </summary>
	<DataMember(Name:="Results", EmitDefaultValue:=False)> Private m_Results As InsCollection(Of PolicySearchResult)

	Property Results() As InsCollection(Of PolicySearchResult)
		Get
			If m_Results Is Nothing Then
				m_Results = New InsCollection(Of PolicySearchResult)
			End If
			Return m_Results
		End Get
		Set
			m_Results = Value
		End Set
	End Property

	''' <summary>
	''' These three callback methods do nothing, and the credential handling done by the matching
	''' methods in RequestData has no counterpart in this class.
	''' </summary>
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
''' Public request object for IntegrationServicesPolicySearch.
''' </summary>
<MessageContract(WrapperName:="IntegrationServicesPolicySearch.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class
''' <summary>
''' The wrapper names on this response and on the request name the message body elements, so they
''' must match what callers send and expect.
''' </summary>
<MessageContract(WrapperName:="IntegrationServicesPolicySearch.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
