' Data contract for LoadClaimObject. It holds a claim control id, the claimant, feature and
' transaction numbers, and a LoadClaimControlScreenData flag. Every member is a plain value with
' no checks or defaults beyond the type's own.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadClaimObject
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Data Members "

		''' <summary>
		''' Because EmitDefaultValue is False, any of these Int32 members set to 0 is left out of
		''' the message, and the receiver reads it back as 0. A 0 sent on purpose cannot be told
		''' apart from one never set.
		''' </summary>
		<DataMember(Name := "ClaimControlId", EmitDefaultValue := False)> Private m_ClaimControlId As Int32
		<DataMember(Name := "ClaimantNum", EmitDefaultValue := False)> Private m_ClaimantNum As Int32
		<DataMember(Name := "FeatureNum", EmitDefaultValue := False)> Private m_FeatureNum As Int32
		<DataMember(Name := "TransactionNum", EmitDefaultValue := False)> Private m_TransactionNum As Int32
		''' <summary>
		''' A False flag is likewise omitted and arrives as False.
		''' </summary>
		<DataMember(Name := "LoadClaimControlScreenData", EmitDefaultValue := False)> Private m_LoadClaimControlScreenData As Boolean

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property ClaimControlId() As Int32
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal Value As Int32)
				m_ClaimControlId = Value
			End Set
		End Property

		Public Property ClaimantNum() As Int32
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal Value As Int32)
				m_ClaimantNum = Value
			End Set
		End Property

		Public Property FeatureNum() As Int32
			Get
				Return m_FeatureNum
			End Get
			Set(ByVal Value As Int32)
				m_FeatureNum = Value
			End Set
		End Property

		Public Property TransactionNum() As Int32
			Get
				Return m_TransactionNum
			End Get
			Set(ByVal Value As Int32)
				m_TransactionNum = Value
			End Set
		End Property

		Public Property LoadClaimControlScreenData() As Boolean
			Get
				Return m_LoadClaimControlScreenData
			End Get
			Set(ByVal Value As Boolean)
				m_LoadClaimControlScreenData = Value
			End Set
		End Property

		#End Region ' Data Properties

    End Class
End Namespace
