' Defines the request and response messages for the LookupUnderlyingPolicies operation. The
' request holds a single LookupCriteria; the response returns a collection of LookupResult plus a
' Success flag. Request and Response wrap the data contracts through the generic base classes.
' KnownType registers the criteria and result types with the serializer.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.UnderlyingPolicy

Namespace PolicyService.LookupUnderlyingPolicies

	''' <summary>
	''' RequestData class for Lookup call
	''' </summary>
	<DataContract>
	<KnownType(GetType(Diamond.Common.Objects.UnderlyingPolicy.LookupCriteria))>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "

		''' <summary>
		''' Omitted when Nothing, so the service receives Nothing if no criteria were set.
		''' </summary>
		<DataMember(Name:="LookupCriteria", EmitDefaultValue:=False)>
		Private m_LookupCriteria As LookupCriteria

		#End Region

		#Region " Public Properties "

		Public Property LookupCriteria() As LookupCriteria
			Get
				Return Me.m_LookupCriteria
			End Get
			Set(ByVal value As LookupCriteria)
				Me.m_LookupCriteria = value
			End Set
		End Property

		#End Region

	End Class

	''' <summary>
	''' ResponseData class for Lookup call
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.UnderlyingPolicy.LookupResult))>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "
		<DataMember(Name:="LookupResults", EmitDefaultValue:=False)>
		Private m_LookupResults As InsCollection(Of LookupResult)

		''' <summary>
		''' A False Success is not emitted and reads back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		#End Region

		#Region " Public Properties "
		Public Property LookupResults() As InsCollection(Of LookupResult)
			Get
				Return m_LookupResults
			End Get
			Set(ByVal value As InsCollection(Of LookupResult))
				m_LookupResults = value
			End Set
		End Property

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		#End Region

		#Region " Constructor "
		Public Sub New()
			' Senders start with an empty collection rather than Nothing. This constructor does
			' not run during deserialization, so a response that lacked the element leaves
			' LookupResults as Nothing.
			Me.m_LookupResults = New InsCollection(Of LookupResult)
		End Sub
		#End Region
	End Class

	''' <summary>
	''' LookupUnderlyingPolicies object
	''' </summary>
	<MessageContract(WrapperName:="LookupUnderlyingPolicies.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	''' <summary>
	''' LookupUnderlyingPolicies object
	''' </summary>
	<MessageContract(WrapperName:="LookupUnderlyingPolicies.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
