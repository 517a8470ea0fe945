' Holds one coverage entry as four integer identifiers and six text values for limits, type and
' deductibles, each property writing through the inherited SetFieldValue under its own name. The
' three serialization callbacks work as a cycle around each write and read. Before writing, any
' blank or whitespace-only string is set to Nothing, so EmitDefaultValue:=False leaves that
' element out of the output. After writing, and after reading, every Nothing string is turned back
' into String.Empty, so readers of the properties get an empty string rather than Nothing outside
' those moments.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
	Public Class CurrentCarrierCoverage
		Inherits InsObject

#Region " Fields "
		''' <summary>
		''' EmitDefaultValue:=False drops these integers from the output when they are 0, so a zero
		''' value and a missing element both read back as 0.
		''' </summary>
		<DataMember(Name:="CoverageNum", EmitDefaultValue:=False)> Protected m_CoverageNum As Integer
		<DataMember(Name:="UnitNum", EmitDefaultValue:=False)> Protected m_UnitNum As Integer
		<DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> Protected m_CoverageCodeId As Integer
		<DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)> Protected m_SubCoverageCodeId As Integer
		''' <summary>
		''' Strings start as String.Empty so a new instance never returns Nothing. A string whose
		''' element was left out of the serialized data is still Nothing after reading, and
		''' OnDeserializedMethod then sets it to String.Empty.
		''' </summary>
		<DataMember(Name:="CoverageType", EmitDefaultValue:=False)> Private m_CoverageType As String = String.Empty
		<DataMember(Name:="IndividualLimit", EmitDefaultValue:=False)> Private m_IndividualLimit As String = String.Empty
		<DataMember(Name:="OccurrenceLimit", EmitDefaultValue:=False)> Private m_OccurrenceLimit As String = String.Empty
		<DataMember(Name:="CombinedSingleLimit", EmitDefaultValue:=False)> Private m_CombinedSingleLimit As String = String.Empty
		<DataMember(Name:="DeductiblePercentage", EmitDefaultValue:=False)> Private m_DeductiblePercentage As String = String.Empty
		<DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)> Private m_DeductibleAmount As String = String.Empty
#End Region

#Region " Public Properties "
		Public Property CoverageNum() As Integer
			Get
				Return m_CoverageNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_CoverageNum, value, "CoverageNum", True)
			End Set
		End Property

		Public Property UnitNum() As Integer
			Get
				Return m_UnitNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_UnitNum, value, "UnitNum", True)
			End Set
		End Property

		Public Property CoverageCodeId() As Integer
			Get
				Return m_CoverageCodeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId", True)
			End Set
		End Property

		Public Property SubCoverageCodeId() As Integer
			Get
				Return m_SubCoverageCodeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_SubCoverageCodeId, value, "SubCoverageCodeId", True)
			End Set
		End Property

		Public Property CoverageType() As String
			Get
				Return m_CoverageType
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_CoverageType, value, "CoverageType", True)
			End Set
		End Property

		Public Property IndividualLimit() As String
			Get
				Return m_IndividualLimit
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_IndividualLimit, value, "IndividualLimit", True)
			End Set
		End Property

		Public Property OccurrenceLimit() As String
			Get
				Return m_OccurrenceLimit
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_OccurrenceLimit, value, "OccurrenceLimit", True)
			End Set
		End Property

		Public Property CombinedSingleLimit() As String
			Get
				Return m_CombinedSingleLimit
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_CombinedSingleLimit, value, "CombinedSingleLimit", True)
			End Set
		End Property

		Public Property DeductiblePercentage() As String
			Get
				Return m_DeductiblePercentage
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DeductiblePercentage, value, "DeductiblePercentage", True)
			End Set
		End Property

		Public Property DeductibleAmount() As String
			Get
				Return m_DeductibleAmount
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DeductibleAmount, value, "DeductibleAmount", True)
			End Set
		End Property
#End Region

#Region " Public Methods "
		''' <summary>
		''' Runs just before the object is written. IsNullOrWhiteSpace treats "", "   " and Nothing
		''' alike, so all three are written as an omitted element rather than as empty text.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CoverageType) Then m_CoverageType = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualLimit) Then m_IndividualLimit = Nothing
            If String.IsNullOrWhiteSpace(m_OccurrenceLimit) Then m_OccurrenceLimit = Nothing
            If String.IsNullOrWhiteSpace(m_CombinedSingleLimit) Then m_CombinedSingleLimit = Nothing
            If String.IsNullOrWhiteSpace(m_DeductiblePercentage) Then m_DeductiblePercentage = Nothing
            If String.IsNullOrWhiteSpace(m_DeductibleAmount) Then m_DeductibleAmount = Nothing
		End Sub

		''' <summary>
		''' Runs once the write has finished and undoes the Nothing values set before it. The live
		''' object is changed by the cycle: a DeductibleAmount of "   " becomes Nothing while
		''' writing and then "", so its original whitespace is lost.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CoverageType Is Nothing Then m_CoverageType = String.Empty
            If m_IndividualLimit Is Nothing Then m_IndividualLimit = String.Empty
            If m_OccurrenceLimit Is Nothing Then m_OccurrenceLimit = String.Empty
            If m_CombinedSingleLimit Is Nothing Then m_CombinedSingleLimit = String.Empty
            If m_DeductiblePercentage Is Nothing Then m_DeductiblePercentage = String.Empty
            If m_DeductibleAmount Is Nothing Then m_DeductibleAmount = String.Empty
		End Sub

		''' <summary>
		''' Runs after reading. It gives omitted string elements the same String.Empty default that
		''' the field initializers give a newly constructed object.
		''' </summary>
		<OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CoverageType Is Nothing Then m_CoverageType = String.Empty
            If m_IndividualLimit Is Nothing Then m_IndividualLimit = String.Empty
            If m_OccurrenceLimit Is Nothing Then m_OccurrenceLimit = String.Empty
            If m_CombinedSingleLimit Is Nothing Then m_CombinedSingleLimit = String.Empty
            If m_DeductiblePercentage Is Nothing Then m_DeductiblePercentage = String.Empty
            If m_DeductibleAmount Is Nothing Then m_DeductibleAmount = String.Empty
		End Sub
#End Region

	End Class
End Namespace
