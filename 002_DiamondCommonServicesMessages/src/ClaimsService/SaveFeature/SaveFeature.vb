' Message contract for saving claim features. The request sends a collection of FeatureData
' objects with a SaveAttempt value, claimant and evaluation firm ids and two flags. The reply
' returns a Successful flag, the saved feature collection and two DiamondValidation results. Both
' feature collections are created on first read, so callers can add to them or loop over them
' without a Nothing check. The validation results start as new objects only on a locally built
' response; on a deserialized one they are Nothing if the message left them out.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.SaveFeature
	<DataContract()> <KnownType(GetType(FeatureData))> Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A SaveAttempt whose underlying value is zero is the enum default and is left out of the
		''' message, so the receiver sees it the same as an unset value.
		''' </summary>
		<DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> Private m_SaveAttempt As Diamond.Common.Enums.Claims.SaveAttempt
		''' <summary>
		''' The wire name "FeatureCollectionData" differs from the property name
		''' FeatureDataCollection; anything building or reading the raw message must use the wire
		''' name.
		''' </summary>
		<DataMember(Name:="FeatureCollectionData", EmitDefaultValue:=False)> Private m_FeatureDataCollection As InsCollection(Of Objects.Claims.Feature.FeatureData)
		''' <summary>
		''' Zero firm ids are omitted and arrive as zero, as are zero evaluation firm ids below.
		''' </summary>
		<DataMember(Name:="ClaimantFirmId", EmitDefaultValue:=False)> Private m_ClaimantFirmId As Integer
		<DataMember(Name:="EvaluationFirmId", EmitDefaultValue:=False)> Private m_EvaluationFirmId As Integer
		''' <summary>
		''' Both flags travel only when True; False is omitted and read back as False.
		''' </summary>
		<DataMember(Name:="CalledFromFNOL", EmitDefaultValue:=False)> Private m_CalledFromFNOL As Boolean
		<DataMember(Name:="DoNotValidatePersonnel", EmitDefaultValue:=False)> Private m_DoNotValidatePersonnel As Boolean

		Public Property SaveAttempt() As Diamond.Common.Enums.Claims.SaveAttempt
			Get
				Return m_SaveAttempt
			End Get
			Set(ByVal Value As Diamond.Common.Enums.Claims.SaveAttempt)
				m_SaveAttempt = Value
			End Set
		End Property

		Public Property FeatureDataCollection() As InsCollection(Of Objects.Claims.Feature.FeatureData)
			Get
                ' Created lazily, so the getter never returns Nothing, whether the request was
                ' built locally or read from a message without the member.
                If m_FeatureDataCollection Is Nothing Then m_FeatureDataCollection = New InsCollection(Of Objects.Claims.Feature.FeatureData)
				Return m_FeatureDataCollection
			End Get
            Set(ByVal Value As InsCollection(Of Objects.Claims.Feature.FeatureData))
				m_FeatureDataCollection = Value
			End Set
		End Property

		Public Property ClaimantFirmId() As Integer
			Get
				Return m_ClaimantFirmId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimantFirmId = Value
			End Set
		End Property

		Public Property EvaluationFirmId() As Integer
			Get
				Return m_EvaluationFirmId
			End Get
			Set(ByVal Value As Integer)
				m_EvaluationFirmId = Value
			End Set
		End Property

		Public Property CalledFromFNOL As Boolean
			Get
				Return m_CalledFromFNOL
			End Get
			Set(Value As Boolean)
				m_CalledFromFNOL = Value
			End Set
		End Property

		Public Property DoNotValidatePersonnel As Boolean
			Get
				Return m_DoNotValidatePersonnel
			End Get
			Set(Value As Boolean)
				m_DoNotValidatePersonnel = Value
			End Set
		End Property

#Region " Data Serialization Methods "
		''' <summary>
		''' The serializer calls these hooks around writing and after reading; they currently make
		''' no changes to the request.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
#End Region
	End Class
	<DataContract> <KnownType(GetType(FeatureData))> Public Class ResponseData
		Inherits ResponseDataBase
		''' <summary>
		''' False is omitted, so a failed save shows up as a missing member that reads back as
		''' False.
		''' </summary>
		<DataMember(Name:="Successful", EmitDefaultValue:=False)> Private m_Successful As Boolean
		''' <summary>
		''' This uses the same wire name as the request side, so the saved features come back under
		''' "FeatureCollectionData".
		''' </summary>
		<DataMember(Name:="FeatureCollectionData", EmitDefaultValue:=False)> Private m_FeatureDataCollection As InsCollection(Of Objects.Claims.Feature.FeatureData)
		''' <summary>
		''' The New initializer runs only for locally constructed responses. DataContractSerializer
		''' skips it when reading, so this field and the one below are Nothing on the receiving side
		''' if the sender set them to Nothing.
		''' </summary>
		<DataMember(Name:="MedicalBillingDiamondValidation", EmitDefaultValue:=False)> Private m_MedicalBillingDiamondValidation As New DiamondValidation
		<DataMember(Name:="XactwareDiamondValidation", EmitDefaultValue:=False)> Private m_XactwareDiamondValidation As New DiamondValidation

		Public Property Successful() As Boolean
			Get
				Return m_Successful
			End Get
			Set(ByVal Value As Boolean)
				m_Successful = Value
			End Set
		End Property

		Public Property FeatureDataCollection() As InsCollection(Of Objects.Claims.Feature.FeatureData)
			Get
				' The same on-demand creation as in the request, so a reply without features reads
				' as an empty collection rather than Nothing.
				If m_FeatureDataCollection Is Nothing Then m_FeatureDataCollection = New InsCollection(Of Objects.Claims.Feature.FeatureData)
				Return m_FeatureDataCollection
			End Get
			Set(ByVal Value As InsCollection(Of Objects.Claims.Feature.FeatureData))
				m_FeatureDataCollection = Value
			End Set
		End Property

		Public Property MedicalBillingDiamondValidation() As DiamondValidation
			Get
				Return m_MedicalBillingDiamondValidation
			End Get
			Set(ByVal Value As DiamondValidation)
				m_MedicalBillingDiamondValidation = Value
			End Set
		End Property

		Public Property XactwareDiamondValidation() As DiamondValidation
			Get
				Return m_XactwareDiamondValidation
			End Get
			Set(ByVal Value As DiamondValidation)
				m_XactwareDiamondValidation = Value
			End Set
		End Property

#Region " Data Serialization Methods "
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
#End Region
	End Class
	<MessageContract(WrapperName:="SaveFeature.Request")> Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	''' <summary>
	''' The wrapper name fixes the element that encloses the response body, so it must match what
	''' clients of this operation expect.
	''' </summary>
	<MessageContract(WrapperName:="SaveFeature.Response")> Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
