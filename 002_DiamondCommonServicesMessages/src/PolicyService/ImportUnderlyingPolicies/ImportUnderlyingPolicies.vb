' Defines the request and response messages for the ImportUnderlyingPolicies operation. The
' request carries a policy Image together with a collection of LookupResult items; the response
' returns an Image and a Success flag. LookupResult is the same type the LookupUnderlyingPolicies
' response returns, so items from that call fit directly into this request's collection. KnownType
' attributes register Image and LookupResult with the data contract serializer.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.UnderlyingPolicy

Namespace PolicyService.ImportUnderlyingPolicies

	''' <summary>
	''' RequestData class for ImportUnderlyingPolicies call
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
	<KnownType(GetType(Diamond.Common.Objects.UnderlyingPolicy.LookupResult))>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "
		<DataMember(Name:="Image", EmitDefaultValue:=False)>
		Private m_Image As Diamond.Common.Objects.Policy.Image

		''' <summary>
		''' Omitted only when Nothing; an empty collection is written and arrives empty.
		''' </summary>
		<DataMember(Name:="LookupResults", EmitDefaultValue:=False)>
		Private m_LookupResults As InsCollection(Of LookupResult)

		#End Region

		#Region " Public Properties "

		Public Property Image() As Diamond.Common.Objects.Policy.Image
			Get
				Return m_Image
			End Get
			Set(ByVal value As Diamond.Common.Objects.Policy.Image)
				m_Image = value
			End Set
		End Property

		Public Property LookupResults() As InsCollection(Of LookupResult)
			Get
				Return m_LookupResults
			End Get
			Set(ByVal value As InsCollection(Of LookupResult))
				m_LookupResults = value
			End Set
		End Property

		#End Region

		#Region " Constructor "
		Public Sub New()
			' The constructor gives new senders an empty collection. The data contract serializer
			' does not run constructors when reading, however, so if the sender's LookupResults
			' was Nothing (and therefore omitted), the request arrives with Nothing. An empty
			' collection is written, so it arrives empty.
			Me.m_LookupResults = New InsCollection(Of LookupResult)
		End Sub
		#End Region
	End Class

	''' <summary>
	''' ResponseData class for ImportUnderlyingPolicies call
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "
		<DataMember(Name:="Image", EmitDefaultValue:=False)>
		Private m_Image As Diamond.Common.Objects.Policy.Image

		''' <summary>
		''' Success is written only when True; a reader sees False both for a reported failure and
		''' for a missing element.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		#End Region

		#Region " Public Properties "

		Public Property Image() As Diamond.Common.Objects.Policy.Image
			Get
				Return m_Image
			End Get
			Set(ByVal value As Diamond.Common.Objects.Policy.Image)
				m_Image = value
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
	End Class

	''' <summary>
	''' ImportUnderlyingPolicies object
	''' </summary>
	<MessageContract(WrapperName:="ImportUnderlyingPolicies.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' ImportUnderlyingPolicies object
	''' </summary>
	<MessageContract(WrapperName:="ImportUnderlyingPolicies.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
