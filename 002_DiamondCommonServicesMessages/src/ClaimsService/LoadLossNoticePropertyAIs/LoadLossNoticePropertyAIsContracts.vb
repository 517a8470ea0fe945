' Defines the LoadLossNoticePropertyAIs messages under Option Strict On. The request names a
' loss-notice property by master id, image number and property number. The response carries a
' collection of LnPropertyAI items and a Success flag. The collection getter creates an empty
' collection on first read, so callers that iterate it never get Nothing. The three serialization
' callbacks are empty hooks that the serializer calls before writing, after writing and after
' reading.
Option Strict On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects


Namespace ClaimsService.LoadLossNoticePropertyAIs

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase


		''' <summary>
		''' All three request keys are integers that omit zero, so each must be set to a nonzero
		''' value to appear in the message at all.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimLnMasterId")>
		Private m_ClaimLnMasterId As Integer

		''' <summary>
		''' Claim LnMaster Id
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimLnMasterId() As Integer
			Get
				Return Me.m_ClaimLnMasterId
			End Get
			Set(ByVal value As Integer)
				Me.m_ClaimLnMasterId = value
			End Set
		End Property


		<DataMember(EmitDefaultValue:=False, Name:="ClaimLnImageNum")>
		Private m_ClaimLnImageNum As Integer

		''' <summary>
		''' Claim LnImage Num
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimLnImageNum() As Integer
			Get
				Return Me.m_ClaimLnImageNum
			End Get
			Set(ByVal value As Integer)
				Me.m_ClaimLnImageNum = value
			End Set
		End Property


		''' <summary>
		''' A property number of zero is not written, and the service reads zero for a missing
		''' number.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ClaimLnPropertyNum")>
		Private m_ClaimLnPropertyNum As Integer

		''' <summary>
		''' Claim LnProperty Num
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property ClaimLnPropertyNum() As Integer
			Get
				Return Me.m_ClaimLnPropertyNum
			End Get
			Set(ByVal value As Integer)
				Me.m_ClaimLnPropertyNum = value
			End Set
		End Property
	End Class

	<DataContract()>
	<KnownType(GetType(Claims.LossNotice.LnPropertyAI))>
	Public Class ResponseData
		Inherits ResponseDataBase


		<DataMember(EmitDefaultValue:=False, Name:="LnPropertyAIs")>
		Private m_LnPropertyAIs As InsCollection(Of Claims.LossNotice.LnPropertyAI)

		''' <summary>
		''' LnPropertyAIs
		''' </summary>
		''' <value></value>
		''' <remarks></remarks>
		Public Property LnPropertyAIs() As InsCollection(Of Claims.LossNotice.LnPropertyAI)
			Get
				' When the field is Nothing, including after a response arrives without this
				' member, the first read stores and returns a new empty collection. Reading it
				' before serialization therefore causes an empty collection to be written instead
				' of omitted.
				If m_LnPropertyAIs Is Nothing Then
					m_LnPropertyAIs = New InsCollection(Of Claims.LossNotice.LnPropertyAI)
				End If
				Return Me.m_LnPropertyAIs
			End Get
			Set(ByVal value As InsCollection(Of Claims.LossNotice.LnPropertyAI))
				' Assigning Nothing clears the field, but the next read replaces it with an empty
				' collection, so a reader never sees Nothing.
				Me.m_LnPropertyAIs = value
			End Set
		End Property

		''' <summary>
		''' Only True is written. A response that leaves Success unset arrives with False.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="Success")>
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(ByVal value As Boolean)
				Me.m_Success = value
			End Set
		End Property
		''' <summary>
		''' Called before object is serialized
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub

		''' <summary>
		''' Called after objectserialization
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		''' <summary>
		''' Called after deserialization
		''' </summary>
		''' <param name="context"></param>
		''' <remarks></remarks>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub
	End Class

	<MessageContract(WrapperName:="LoadLossNoticePropertyAIs.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' The response wrapper name pairs with LoadLossNoticePropertyAIs.Request and must match on
	''' both ends.
	''' </summary>
	<MessageContract(WrapperName:="LoadLossNoticePropertyAIs.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
