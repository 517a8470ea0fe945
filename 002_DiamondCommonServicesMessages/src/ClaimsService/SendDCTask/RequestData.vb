Imports System.Runtime.Serialization

Namespace ClaimsService.SendDCTask
	''' <summary>
	''' Members are serialized from the private fields, so property names do not affect the wire.
	''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Data Members "

		''' <summary>
		''' Workflow has no lazy getter and may be Nothing, and Nothing is omitted from the message.
		''' </summary>
		<DataMember(Name := "Workflow", EmitDefaultValue := False)> Private m_Workflow As Objects.Workflow.Workflow
		''' <summary>
		''' Zero for any of these numbers is omitted and read back as zero.
		''' </summary>
		<DataMember(Name := "ClaimControlId", EmitDefaultValue := False)> Private m_ClaimControlId As Int32
		<DataMember(Name := "ClaimantNum", EmitDefaultValue := False)> Private m_ClaimantNum As Int32
		<DataMember(Name := "FeatureNum", EmitDefaultValue := False)> Private m_FeatureNum As Int32
		<DataMember(Name := "TransactionNum", EmitDefaultValue := False)> Private m_TransactionNum As Int32

		#End Region ' Data Members

		#Region " Data Properties "

		''' <summary>
		''' Gets or sets the workflow.
		''' </summary>
		''' <value>The workflow.</value>
		Public Property Workflow() As Objects.Workflow.Workflow
			Get
				' This returns Nothing when no workflow was set or received.
				Return m_Workflow
			End Get
			Set(ByVal Value As Objects.Workflow.Workflow)
				m_Workflow = Value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the claim control ID.
		''' </summary>
		''' <value>The claim control ID.</value>
		Public Property ClaimControlId() As Int32
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal Value As Int32)
				m_ClaimControlId = Value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the claimant num.
		''' </summary>
		''' <value>The claimant num.</value>
		Public Property ClaimantNum() As Int32
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal Value As Int32)
				m_ClaimantNum = Value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the feature num.
		''' </summary>
		''' <value>The feature num.</value>
		Public Property FeatureNum() As Int32
			Get
				Return m_FeatureNum
			End Get
			Set(ByVal Value As Int32)
				m_FeatureNum = Value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the transaction num.
		''' </summary>
		''' <value>The transaction num.</value>
		Public Property TransactionNum() As Int32
			Get
				Return m_TransactionNum
			End Get
			Set(ByVal Value As Int32)
				m_TransactionNum = Value
			End Set
		End Property

		#End Region ' Data Properties

    End Class
End Namespace
