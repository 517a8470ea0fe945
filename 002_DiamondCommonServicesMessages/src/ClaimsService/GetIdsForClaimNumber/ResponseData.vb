Imports System.Runtime.Serialization

Namespace ClaimsService.GetIdsForClaimNumber
	''' <summary>
	''' Every member omits its default value: zero ids and DateTime.MinValue dates are not sent, and
	''' the receiver reads them back as those same defaults.
	''' </summary>
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase
		
		#Region " Data Members "
		
		''' <summary>
		''' A zero id is not sent, but the receiver still reads zero, so nothing is lost.
		''' </summary>
		<DataMember(Name := "ClaimControlId", EmitDefaultValue := False)> Private m_ClaimControlId As Int32 
		<DataMember(Name := "PolicyId", EmitDefaultValue := False)> Private m_PolicyId As Int32
		<DataMember(Name := "PolicyImageNum", EmitDefaultValue := False)> Private m_PolicyImageNum As Int32
		''' <summary>
		''' The wire name is lowercase packagePartNum, and renaming this Name changes the contract.
		''' </summary>
		<DataMember(Name := "packagePartNum", EmitDefaultValue := False)> Private m_packagePartNum As Int32 
		<DataMember(Name := "CompanyId", EmitDefaultValue := False)> Private m_CompanyId As Int32
		<DataMember(Name := "VersionId", EmitDefaultValue := False)> Private m_VersionId As Int32
		''' <summary>
		''' An unset date equals DateTime.MinValue and is left out of the message.
		''' </summary>
		<DataMember(Name := "EffDate", EmitDefaultValue := False)> Private m_EffDate As DateTime
		<DataMember(Name := "ExpDate", EmitDefaultValue := False)> Private m_ExpDate As DateTime
		''' <summary>
		''' This class enforces no ordering between EffDate, ExpDate and LossDate.
		''' </summary>
		<DataMember(Name := "LossDate", EmitDefaultValue := False)> Private m_LossDate As DateTime

		#End Region ' Data Members
		
		#Region " Data Properties "

		''' <summary>
		''' Gets or sets the claim control ID.
		''' </summary>
		''' <value>The claim control ID.</value>
		Public Property ClaimControlId() As Int32 
			Get
				' The properties are not data members; only the private fields' Name values reach
				' the wire.
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Int32 )
				m_ClaimControlId = value
			End Set
		End Property
		
		''' <summary>
		''' Gets or sets the policy ID.
		''' </summary>
		''' <value>The policy ID.</value>
		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Int32)
				m_PolicyId = value
			End Set
		End Property
		
		''' <summary>
		''' Gets or sets the policy image num.
		''' </summary>
		''' <value>The policy image num.</value>
		Public Property PolicyImageNum() As Int32 
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Int32 )
				m_PolicyImageNum = value
			End Set
		End Property
		
		''' <summary>
		''' Gets or sets the package part num.
		''' </summary>
		''' <value>The package part num.</value>
		Public Property packagePartNum() As Int32 
			Get
				Return m_packagePartNum
			End Get
			Set(ByVal value As Int32 )
				m_packagePartNum = value
			End Set
		End Property
		
		''' <summary>
		''' Gets or sets the company ID.
		''' </summary>
		''' <value>The company ID.</value>
		Public Property CompanyId() As Int32 
			Get
				Return m_CompanyId
			End Get
			Set(ByVal value As Int32 )
				m_CompanyId = value
			End Set
		End Property
		
		''' <summary>
		''' Gets or sets the version ID.
		''' </summary>
		''' <value>The version ID.</value>
		Public Property VersionId() As Int32 
			Get
				Return m_VersionId
			End Get
			Set(ByVal value As Int32 )
				m_VersionId = value
			End Set
		End Property
		
		''' <summary>
		''' Gets or sets the effective date.
		''' </summary>
		''' <value>The effective date.</value>
		Public Property EffDate() As DateTime
			Get
				Return m_EffDate
			End Get
			Set(ByVal value As DateTime)
				m_EffDate = value
			End Set
		End Property
		
		''' <summary>
		''' Gets or sets the expiration date.
		''' </summary>
		''' <value>The expiration date.</value>
		Public Property ExpDate() As DateTime
			Get
				Return m_ExpDate
			End Get
			Set(ByVal value As DateTime)
				m_ExpDate = value
			End Set
		End Property
		
		''' <summary>
		''' Gets or sets the loss date.
		''' </summary>
		''' <value>The loss date.</value>
		Public Property LossDate() As DateTime
			Get
				Return m_LossDate
			End Get
			Set(ByVal value As DateTime)
				m_LossDate = value
			End Set
		End Property

		#End Region ' Data Properties
		
	End Class
End Namespace
