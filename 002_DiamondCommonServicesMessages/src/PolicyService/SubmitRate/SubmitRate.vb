' Submits a policy image for rating: the request carries the image, a SubmitVersion with company,
' state, line of business, transaction type and dates, and several behavior flags. The response
' reports success, submitted and rated flags and returns a policy image. The top-level CompanyId,
' StateId and similar properties are not data members; they read and write through SubmitVersion,
' so their values travel only inside it. SubmitVersion is created lazily, and Request and Response
' wrap the two data classes in message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.SubmitRate
	''' <summary>
	''' The KnownType lets the serializer read the SubmitVersion member's concrete type.
	''' </summary>
	<DataContract(), KnownType(GetType(Objects.Transactions.SubmitVersion))> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Constructors"

#End Region

#Region "Properties"
		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
		Private _policyImage As Objects.Policy.Image
		Public Property PolicyImage() As Objects.Policy.Image
			Get
				Return Me._policyImage
			End Get

			Set(value As Objects.Policy.Image)
				Me._policyImage = value
			End Set
		End Property

		'CompanyId property to keep it backward compatible
		Public Property CompanyId() As Integer
			Get
				' Reading or writing CompanyId goes through the SubmitVersion getter, which
				' creates an empty SubmitVersion if none exists; even reading this on a fresh
				' request leaves a SubmitVersion that will then be serialized.
				Return Me.SubmitVersion.CompanyId
			End Get

			Set(value As Integer)
				Me.SubmitVersion.CompanyId = value
			End Set
		End Property

		'Policy Level effective date property fixes and keeps it backward compatible.
		Public Property GuaranteedRatePeriodEffectiveDate() As Objects.InsDateTime
			Get
				' The value lives in SubmitVersion.GuaranteedRatePeriodEffDate; this property
				' itself is not serialized, like the other pass-through properties here.
				Return Me.SubmitVersion.GuaranteedRatePeriodEffDate
			End Get

			Set(value As Objects.InsDateTime)
				Me.SubmitVersion.GuaranteedRatePeriodEffDate = value
			End Set
		End Property

		'LobId property to keep it backward compatible
		Public Property LOBId() As Integer
			Get
				Return Me.SubmitVersion.LOBId
			End Get

			Set(value As Integer)
				Me.SubmitVersion.LOBId = value
			End Set
		End Property

		'StateId property to keep it backward compatible
		Public Property StateId() As Integer
			Get
				Return Me.SubmitVersion.StateId
			End Get

			Set(value As Integer)
				Me.SubmitVersion.StateId = value
			End Set
		End Property

		'TransEffDate property to keep it backward compatible
		Public Property TransactionEffectiveDate() As Objects.InsDateTime
			Get
				Return Me.SubmitVersion.TransEffDate
			End Get

			Set(value As Objects.InsDateTime)
				Me.SubmitVersion.TransEffDate = value
			End Set
		End Property

		'TransTypeId property to keep it backward compatible
		Public Property TransTypeId() As Enums.TransType
			Get
				Return Me.SubmitVersion.TransTypeId
			End Get

			Set(value As Enums.TransType)
				Me.SubmitVersion.TransTypeId = value
			End Set
		End Property

		<DataMember(Name:="SubmitVersion", EmitDefaultValue:=False)> _
		Private m_SubmitVersion As Objects.Transactions.SubmitVersion
		Public Property SubmitVersion() As Objects.Transactions.SubmitVersion
			Get
				' Assigning Nothing through the setter is allowed; the next read then creates a
				' new empty SubmitVersion, and any values set earlier through the pass-through
				' properties are gone.
				If (Me.m_SubmitVersion Is Nothing) Then Me.m_SubmitVersion = New Objects.Transactions.SubmitVersion
				Return Me.m_SubmitVersion
			End Get

			Set(value As Objects.Transactions.SubmitVersion)
				Me.m_SubmitVersion = Value
			End Set
		End Property

		''' <summary>
		''' Flags with EmitDefaultValue False are omitted when False and read back as False.
		''' </summary>
		<DataMember(Name:="IsQuote", EmitDefaultValue:=False)> _
		Private m_IsQuote As Boolean
		Public Property IsQuote() As Boolean
			Get
				Return Me.m_IsQuote
			End Get

			Set(value As Boolean)
				Me.m_IsQuote = Value
			End Set
		End Property

        <DataMember(Name:="AutoCreateAdditionalInterest", EmitDefaultValue:=False)>
		Private m_AutoCreateAdditionalInterest As Boolean
		Public Property AutoCreateAdditionalInterest() As Boolean
			Get
				Return Me.m_AutoCreateAdditionalInterest
			End Get

			Set(value As Boolean)
				m_AutoCreateAdditionalInterest = value
			End Set
		End Property

        <DataMember(Name:="SaveAncillaryChoicePointData", EmitDefaultValue:=False)>
        Private m_SaveAncillaryChoicePointData As Boolean
        Public Property SaveAncillaryChoicePointData() As Boolean
            Get
                Return Me.m_SaveAncillaryChoicePointData
            End Get

            Set(value As Boolean)
                m_SaveAncillaryChoicePointData = value
            End Set
        End Property

        ''' <summary>
        ''' EmitDefaultValue True makes PersistQuote always appear on the wire, including when
        ''' False. The data contract serializer does not run field initializers when reading, so the
        ''' True initializer applies only to objects built with New; a received object is False
        ''' unless the message carries True.
        ''' </summary>
        <DataMember(Name:="PersistQuote", EmitDefaultValue:=True)>
        Private m_PersistQuote As Boolean = True
        Public Property PersistQuote() As Boolean
            Get
                Return Me.m_PersistQuote
            End Get

            Set(value As Boolean)
                m_PersistQuote = Value
            End Set
        End Property

#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

	End Class

	<DataContract(), KnownType(GetType(Objects.Policy.Image))> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		''' <summary>
		''' Success, Submitted and Rated are separate fields; each is sent only when True and reads
		''' as False when absent.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get

			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

        <DataMember(Name:="Submitted", EmitDefaultValue:=False)> _
        Private m_Submitted As Boolean
        Public Property Submitted() As Boolean
            Get
                Return m_Submitted
            End Get

            Set(value As Boolean)
                m_Submitted = value
            End Set
        End Property

        <DataMember(Name:="Rated", EmitDefaultValue:=False)> _
        Private m_Rated As Boolean
        Public Property Rated() As Boolean
            Get
                Return m_Rated
            End Get

            Set(value As Boolean)
                m_Rated = value
            End Set
        End Property

        ''' <summary>
        ''' The returned image is Nothing unless it is set; it is not created on demand.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
        Private m_PolicyImage As Objects.Policy.Image
        Public Property PolicyImage() As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get

            Set(value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

	End Class

	''' <summary>
	''' The wrapper name is the element around the request body, so client and service must agree on
	''' it.
	''' </summary>
	<MessageContract(WrapperName:="SubmitRate.Request")> _
	Public Class Request
		Inherits Common.Services.Messages.RequestBase(Of RequestData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

	<MessageContract(WrapperName:="SubmitRate.Response")> _
	Public Class Response
		Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

End Namespace
