' Holds one PC01 current-carrier property record as string fields plus a change-effective date.
' ToString renders it as a single fixed-width text line followed by CR LF; the line is 996
' characters when the date formats to eight characters. Property setters pass each change through
' the InsObject base's SetFieldValue. ToString reads back through the getters, then trims,
' truncates and pads each value into its slot. Three serialization callbacks share the backing
' fields: before writing, blank strings and an empty date become Nothing so
' EmitDefaultValue:=False drops them, and after writing or reading, Nothing turns back into
' String.Empty and an empty date.
Imports System.Runtime.Serialization
Imports Diamond.Common.Extensions

Namespace Objects.ThirdParty
	''' <summary>
	''' The class is marked both Serializable and DataContract, and every backing field below is a
	''' DataMember. The data contract serializer reads and writes these private fields under their
	''' Name values. Renaming a field leaves the wire name unchanged, but changing a Name value
	''' changes the contract.
	''' </summary>
	<Serializable>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class CurrentCarrierPC01
		Inherits InsObject

#Region " Class Data "

		''' <summary>
		''' The record code always leads the ToString line and is never trimmed or padded, so the
		''' stored value is written exactly as it is. It has no setter, and OnSerializingMethod
		''' leaves it alone, so it is written whenever it holds a value.
		''' </summary>
		<DataMember(Name:="RecordCode", EmitDefaultValue:=False)> Private m_RecordCode As String = "PC01"
		''' <summary>
		''' The string fields start as String.Empty rather than Nothing, and the callbacks below
		''' restore that state after every write and read. Each field holds raw text and is only
		''' fitted to its slot width inside ToString.
		''' </summary>
		<DataMember(Name:="ContributingCompanyAMBestNumber", EmitDefaultValue:=False)> Private m_ContributingCompanyAMBestNumber As String = String.Empty
		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
		<DataMember(Name:="InsuranceType", EmitDefaultValue:=False)> Private m_InsuranceType As String = String.Empty
		''' <summary>
		''' Unlike the strings, the date has no initializer. Its empty and nothing states are
		''' handled in the callbacks through IsEmpty, SetToNothing, IsNothing and SetToEmpty.
		''' </summary>
		<DataMember(Name:="ChangeEffectiveDate", EmitDefaultValue:=False)> Private m_ChangeEffectiveDate As InsDateTime
		<DataMember(Name:="PropertyIdentifier", EmitDefaultValue:=False)> Private m_PropertyIdentifier As String = String.Empty
		''' <summary>
		''' LocationNumber is carried in the data contract and the callbacks like the others, but
		''' ToString has no slot for it, so it does not appear in the fixed-width line.
		''' </summary>
		<DataMember(Name:="LocationNumber", EmitDefaultValue:=False)> Private m_LocationNumber As String = String.Empty
		<DataMember(Name:="SquareFootage", EmitDefaultValue:=False)> Private m_SquareFootage As String = String.Empty
		<DataMember(Name:="NumberOfStories", EmitDefaultValue:=False)> Private m_NumberOfStories As String = String.Empty
		<DataMember(Name:="YearBuilt", EmitDefaultValue:=False)> Private m_YearBuilt As String = String.Empty
		<DataMember(Name:="NumberOfBaths", EmitDefaultValue:=False)> Private m_NumberOfBaths As String = String.Empty
		<DataMember(Name:="ACIndicator", EmitDefaultValue:=False)> Private m_ACIndicator As String = String.Empty
		<DataMember(Name:="NumberOfFireplace", EmitDefaultValue:=False)> Private m_NumberOfFireplace As String = String.Empty
		<DataMember(Name:="BasementAreaSqFt", EmitDefaultValue:=False)> Private m_BasementAreaSqFt As String = String.Empty
		<DataMember(Name:="FinishedBasementSqFt", EmitDefaultValue:=False)> Private m_FinishedBasementSqFt As String = String.Empty
		<DataMember(Name:="ConstructionQuality", EmitDefaultValue:=False)> Private m_ConstructionQuality As String = String.Empty
		<DataMember(Name:="NumberOfBedrooms", EmitDefaultValue:=False)> Private m_NumberOfBedrooms As String = String.Empty
		<DataMember(Name:="PoolIndicator", EmitDefaultValue:=False)> Private m_PoolIndicator As String = String.Empty
		<DataMember(Name:="WoodBurningStove", EmitDefaultValue:=False)> Private m_WoodBurningStove As String = String.Empty
		<DataMember(Name:="AlarmType", EmitDefaultValue:=False)> Private m_AlarmType As String = String.Empty
		<DataMember(Name:="DeadboltLocks", EmitDefaultValue:=False)> Private m_DeadboltLocks As String = String.Empty
		<DataMember(Name:="DogBreed", EmitDefaultValue:=False)> Private m_DogBreed As String = String.Empty
		<DataMember(Name:="TrampolineOnPremises", EmitDefaultValue:=False)> Private m_TrampolineOnPremises As String = String.Empty
		<DataMember(Name:="BusinessOnPremises", EmitDefaultValue:=False)> Private m_BusinessOnPremises As String = String.Empty
		<DataMember(Name:="SmartHome", EmitDefaultValue:=False)> Private m_SmartHome As String = String.Empty
		<DataMember(Name:="RoofAge", EmitDefaultValue:=False)> Private m_RoofAge As String = String.Empty
		<DataMember(Name:="YearRoofReplaced", EmitDefaultValue:=False)> Private m_YearRoofReplaced As String = String.Empty
		<DataMember(Name:="RoofCoveringType", EmitDefaultValue:=False)> Private m_RoofCoveringType As String = String.Empty
		<DataMember(Name:="ShortTermRentalEndorsementOrCoverage", EmitDefaultValue:=False)> Private m_ShortTermRentalEndorsementOrCoverage As String = String.Empty

#End Region

#Region " Object Methods "

		''' <summary>
		''' Builds the record by appending the fields in a fixed order. Each value is trimmed, cut
		''' to its slot width with Left (which keeps the leftmost characters and returns shorter
		''' strings whole), then padded back to that width. Numeric slots pad on the left with zeros
		''' and code slots pad on the right with spaces. Every slot therefore comes out exactly its
		''' width, so reordering or resizing one shifts every later column.
		''' </summary>
		Public Overrides Function ToString() As String

			Dim sb As New Text.StringBuilder()

			sb.Append(Me.RecordCode)
			' This is a five-character zero-filled slot: 1234 becomes 01234, while 1234567 is cut
			' to 12345 with no padding needed.
			sb.Append(Left(SafeValue(Me.ContributingCompanyAMBestNumber).Trim(), 5).PadLeft(5, "0"c))
			' This is a twenty-character left-aligned slot: AB12 becomes AB12 followed by 16
			' spaces, and a longer value loses its rightmost characters.
			sb.Append(Left(SafeValue(Me.PolicyNumber).Trim(), 20).PadRight(20))
			sb.Append(Left(SafeValue(Me.InsuranceType).Trim(), 2).PadRight(2))
			' The date text comes from its ToString with format yyyyMMdd, and the exact text
			' 18000101 is replaced by eight zeros. This value is neither trimmed nor padded, so it
			' must stay eight characters long or every later column moves.
			sb.Append(Replace(Me.ChangeEffectiveDate.ToString("yyyyMMdd"), "18000101", "00000000"))
			sb.Append(Left(SafeValue(Me.PropertyIdentifier).Trim(), 2).PadRight(2))
			' When too long, the zero-fill keeps the leftmost digits: 1234567 becomes 123456, and
			' 850 becomes 000850.
			sb.Append(Left(SafeValue(Me.SquareFootage).Trim(), 6).PadLeft(6, "0"c))
			sb.Append(Left(SafeValue(Me.NumberOfStories).Trim(), 3).PadLeft(3, "0"c))
			' This is a four-digit slot, so 85 becomes 0085 and an empty value becomes 0000.
			sb.Append(Left(SafeValue(Me.YearBuilt).Trim(), 4).PadLeft(4, "0"c))
			sb.Append(Left(SafeValue(Me.NumberOfBaths).Trim(), 3).PadLeft(3, "0"c))
			' This one-character slot is space-padded, so an empty value becomes a single space.
			' By contrast, the one-character ConstructionQuality and AlarmType slots pad with
			' zero.
			sb.Append(Left(SafeValue(Me.ACIndicator).Trim(), 1).PadRight(1))
			sb.Append(Left(SafeValue(Me.NumberOfFireplace).Trim(), 3).PadLeft(3, "0"c))
			sb.Append(Left(SafeValue(Me.BasementAreaSqFt).Trim(), 5).PadLeft(5, "0"c))
			sb.Append(Left(SafeValue(Me.FinishedBasementSqFt).Trim(), 5).PadLeft(5, "0"c))
			' Although only one character wide, this slot pads with zero, so a blank quality is
			' written as 0 rather than a space.
			sb.Append(Left(SafeValue(Me.ConstructionQuality).Trim(), 1).PadLeft(1, "0"c))
			sb.Append(Left(SafeValue(Me.NumberOfBedrooms).Trim(), 2).PadLeft(2, "0"c))
			sb.Append(Left(SafeValue(Me.PoolIndicator).Trim(), 1).PadRight(1))
			' Ten spaces of filler separate the pool slot from the wood-burning stove slot. With
			' the 75 characters before it, this places WoodBurningStove at column 86, counting
			' from 1.
			sb.Append("".PadRight(10))
			sb.Append(Left(SafeValue(Me.WoodBurningStove).Trim(), 1).PadRight(1))
			' This slot is zero-padded like ConstructionQuality, so a blank alarm type gives 0.
			sb.Append(Left(SafeValue(Me.AlarmType).Trim(), 1).PadLeft(1, "0"c))
			sb.Append(Left(SafeValue(Me.DeadboltLocks).Trim(), 1).PadRight(1))
			' This is a two-character zero-filled slot: 7 becomes 07.
			sb.Append(Left(SafeValue(Me.DogBreed).Trim(), 2).PadLeft(2, "0"c))
			sb.Append(Left(SafeValue(Me.TrampolineOnPremises).Trim(), 1).PadRight(1))
			sb.Append(Left(SafeValue(Me.BusinessOnPremises).Trim(), 1).PadRight(1))
			sb.Append(Left(SafeValue(Me.SmartHome).Trim(), 1).PadRight(1))
			' This is a three-digit slot, so 15 becomes 015. Together with YearRoofReplaced, the
			' two roof values fill columns 94 through 100.
			sb.Append(Left(SafeValue(Me.RoofAge).Trim(), 3).PadLeft(3, "0"c))
			sb.Append(Left(SafeValue(Me.YearRoofReplaced).Trim(), 4).PadLeft(4, "0"c))
			' This three-character slot is left-aligned with spaces, unlike its zero-filled
			' neighbours.
			sb.Append(Left(SafeValue(Me.RoofCoveringType).Trim(), 3).PadRight(3))
			sb.Append(Left(SafeValue(Me.ShortTermRentalEndorsementOrCoverage).Trim(), 1).PadRight(1))
			' The last data slot ends at column 101. The 895 spaces then bring the line to 996
			' characters before the CR LF pair, so records written back to back form separate
			' lines of equal length.
			sb.Append("".PadRight(895) + Chr(13) + Chr(10))

			Return sb.ToString()

		End Function

#End Region

#Region " Object Properties "

		''' <summary>
		''' The property is read-only, so the record code can only come from the field initializer
		''' or from deserialization writing the field.
		''' </summary>
		Public ReadOnly Property RecordCode As String
			Get
				Return Me.m_RecordCode
			End Get
		End Property

		''' <summary>
		''' This setter, like every setter below, hands the backing field, the new value, the
		''' property's own name and True to the inherited SetFieldValue instead of assigning
		''' directly. As a result, whatever InsObject does on assignment applies the same way to
		''' every property.
		''' </summary>
		Public Property ContributingCompanyAMBestNumber As String
			Get
				Return Me.m_ContributingCompanyAMBestNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_ContributingCompanyAMBestNumber, value, "ContributingCompanyAMBestNumber", True)
			End Set
		End Property

		Public Property PolicyNumber As String
			Get
				Return Me.m_PolicyNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_PolicyNumber, value, "PolicyNumber", True)
			End Set
		End Property

		Public Property InsuranceType As String
			Get
				Return Me.m_InsuranceType
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_InsuranceType, value, "InsuranceType", True)
			End Set
		End Property

		''' <summary>
		''' The date goes through the same generic SetFieldValue, typed as InsDateTime instead of
		''' String.
		''' </summary>
		Public Property ChangeEffectiveDate As InsDateTime
			Get
				Return Me.m_ChangeEffectiveDate
			End Get
			Set(value As InsDateTime)
				Me.SetFieldValue(Of InsDateTime)(Me.m_ChangeEffectiveDate, value, "ChangeEffectiveDate", True)
			End Set
		End Property

		Public Property PropertyIdentifier As String
			Get
				Return Me.m_PropertyIdentifier
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_PropertyIdentifier, value, "PropertyIdentifier", True)
			End Set
		End Property

		Public Property LocationNumber As String
			Get
				Return Me.m_LocationNumber
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_LocationNumber, value, "LocationNumber", True)
			End Set
		End Property

		Public Property SquareFootage As String
			Get
				Return Me.m_SquareFootage
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_SquareFootage, value, "SquareFootage", True)
			End Set
		End Property

		Public Property NumberOfStories As String
			Get
				Return Me.m_NumberOfStories
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_NumberOfStories, value, "NumberOfStories", True)
			End Set
		End Property

		Public Property YearBuilt As String
			Get
				Return Me.m_YearBuilt
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_YearBuilt, value, "YearBuilt", True)
			End Set
		End Property

		Public Property NumberOfBaths As String
			Get
				Return Me.m_NumberOfBaths
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_NumberOfBaths, value, "NumberOfBaths", True)
			End Set
		End Property

		Public Property ACIndicator As String
			Get
				Return Me.m_ACIndicator
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_ACIndicator, value, "ACIndicator", True)
			End Set
		End Property

		Public Property NumberOfFireplace As String
			Get
				Return Me.m_NumberOfFireplace
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_NumberOfFireplace, value, "NumberOfFireplace", True)
			End Set
		End Property

		Public Property BasementAreaSqFt As String
			Get
				Return Me.m_BasementAreaSqFt
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_BasementAreaSqFt, value, "BasementAreaSqFt", True)
			End Set
		End Property

		Public Property FinishedBasementSqFt As String
			Get
				Return Me.m_FinishedBasementSqFt
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_FinishedBasementSqFt, value, "FinishedBasementSqFt", True)
			End Set
		End Property

		Public Property ConstructionQuality As String
			Get
				Return Me.m_ConstructionQuality
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_ConstructionQuality, value, "ConstructionQuality", True)
			End Set
		End Property

		Public Property NumberOfBedrooms As String
			Get
				Return Me.m_NumberOfBedrooms
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_NumberOfBedrooms, value, "NumberOfBedrooms", True)
			End Set
		End Property

		Public Property PoolIndicator As String
			Get
				Return Me.m_PoolIndicator
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_PoolIndicator, value, "PoolIndicator", True)
			End Set
		End Property

		Public Property WoodBurningStove As String
			Get
				Return Me.m_WoodBurningStove
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_WoodBurningStove, value, "WoodBurningStove", True)
			End Set
		End Property

		Public Property AlarmType As String
			Get
				Return Me.m_AlarmType
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_AlarmType, value, "AlarmType", True)
			End Set
		End Property

		Public Property DeadboltLocks As String
			Get
				Return Me.m_DeadboltLocks
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_DeadboltLocks, value, "DeadboltLocks", True)
			End Set
		End Property

		Public Property DogBreed As String
			Get
				Return Me.m_DogBreed
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_DogBreed, value, "DogBreed", True)
			End Set
		End Property

		Public Property TrampolineOnPremises As String
			Get
				Return Me.m_TrampolineOnPremises
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_TrampolineOnPremises, value, "TrampolineOnPremises", True)
			End Set
		End Property

		Public Property BusinessOnPremises As String
			Get
				Return Me.m_BusinessOnPremises
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_BusinessOnPremises, value, "BusinessOnPremises", True)
			End Set
		End Property

		Public Property SmartHome As String
			Get
				Return Me.m_SmartHome
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_SmartHome, value, "SmartHome", True)
			End Set
		End Property

		Public Property RoofAge As String
			Get
				Return Me.m_RoofAge
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_RoofAge, value, "RoofAge", True)
			End Set
		End Property

		Public Property YearRoofReplaced As String
			Get
				Return Me.m_YearRoofReplaced
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_YearRoofReplaced, value, "YearRoofReplaced", True)
			End Set
		End Property

		Public Property RoofCoveringType As String
			Get
				Return Me.m_RoofCoveringType
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_RoofCoveringType, value, "RoofCoveringType", True)
			End Set
		End Property

		Public Property ShortTermRentalEndorsementOrCoverage As String
			Get
				Return Me.m_ShortTermRentalEndorsementOrCoverage
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_ShortTermRentalEndorsementOrCoverage, value, "ShortTermRentalEndorsementOrCoverage", True)
			End Set
		End Property

#End Region

#Region " Serialization "

		''' <summary>
		''' Runs just before the serializer writes the object. Empty or whitespace-only strings
		''' become Nothing here, so that with EmitDefaultValue:=False those members are left out of
		''' the output. The date is handled the same way when it is empty. RecordCode is not
		''' checked, so it is still written.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' This also changes the live object: a value of three spaces becomes Nothing here and
			' then String.Empty in OnSerializedMethod. A whitespace-only value therefore ends up
			' empty after any serialization.
			If String.IsNullOrWhiteSpace(Me.m_ContributingCompanyAMBestNumber) Then Me.m_ContributingCompanyAMBestNumber = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
			If String.IsNullOrWhiteSpace(Me.m_InsuranceType) Then Me.m_InsuranceType = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PropertyIdentifier) Then Me.m_PropertyIdentifier = Nothing
			If String.IsNullOrWhiteSpace(Me.m_LocationNumber) Then Me.m_LocationNumber = Nothing
			If String.IsNullOrWhiteSpace(Me.m_SquareFootage) Then Me.m_SquareFootage = Nothing
			If String.IsNullOrWhiteSpace(Me.m_NumberOfStories) Then Me.m_NumberOfStories = Nothing
			If String.IsNullOrWhiteSpace(Me.m_YearBuilt) Then Me.m_YearBuilt = Nothing
			If String.IsNullOrWhiteSpace(Me.m_NumberOfBaths) Then Me.m_NumberOfBaths = Nothing
			If String.IsNullOrWhiteSpace(Me.m_ACIndicator) Then Me.m_ACIndicator = Nothing
			If String.IsNullOrWhiteSpace(Me.m_NumberOfFireplace) Then Me.m_NumberOfFireplace = Nothing
			If String.IsNullOrWhiteSpace(Me.m_BasementAreaSqFt) Then Me.m_BasementAreaSqFt = Nothing
			If String.IsNullOrWhiteSpace(Me.m_FinishedBasementSqFt) Then Me.m_FinishedBasementSqFt = Nothing
			If String.IsNullOrWhiteSpace(Me.m_ConstructionQuality) Then Me.m_ConstructionQuality = Nothing
			If String.IsNullOrWhiteSpace(Me.m_NumberOfBedrooms) Then Me.m_NumberOfBedrooms = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PoolIndicator) Then Me.m_PoolIndicator = Nothing
			If String.IsNullOrWhiteSpace(Me.m_WoodBurningStove) Then Me.m_WoodBurningStove = Nothing
			If String.IsNullOrWhiteSpace(Me.m_AlarmType) Then Me.m_AlarmType = Nothing
			If String.IsNullOrWhiteSpace(Me.m_DeadboltLocks) Then Me.m_DeadboltLocks = Nothing
			If String.IsNullOrWhiteSpace(Me.m_DogBreed) Then Me.m_DogBreed = Nothing
			If String.IsNullOrWhiteSpace(Me.m_TrampolineOnPremises) Then Me.m_TrampolineOnPremises = Nothing
			If String.IsNullOrWhiteSpace(Me.m_BusinessOnPremises) Then Me.m_BusinessOnPremises = Nothing
			If String.IsNullOrWhiteSpace(Me.m_SmartHome) Then Me.m_SmartHome = Nothing
			If String.IsNullOrWhiteSpace(Me.m_RoofAge) Then Me.m_RoofAge = Nothing
			If String.IsNullOrWhiteSpace(Me.m_YearRoofReplaced) Then Me.m_YearRoofReplaced = Nothing
			If String.IsNullOrWhiteSpace(Me.m_RoofCoveringType) Then Me.m_RoofCoveringType = Nothing
			If String.IsNullOrWhiteSpace(Me.m_ShortTermRentalEndorsementOrCoverage) Then Me.m_ShortTermRentalEndorsementOrCoverage = Nothing
			' The date is cleared through its own IsEmpty and SetToNothing rather than by
			' assigning Nothing.
			If Me.m_ChangeEffectiveDate.IsEmpty Then Me.m_ChangeEffectiveDate.SetToNothing
		End Sub

		''' <summary>
		''' Runs after writing finishes and reverses the blanking above. The object again holds
		''' String.Empty wherever Nothing was set, so ToString and other readers see the prior
		''' values, apart from whitespace-only strings, which stay empty. If writing throws, this
		''' callback is not reached and those fields remain Nothing.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If Me.m_ContributingCompanyAMBestNumber Is Nothing Then Me.m_ContributingCompanyAMBestNumber = String.Empty
			If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
			If Me.m_InsuranceType Is Nothing Then Me.m_InsuranceType = String.Empty
			If Me.m_PropertyIdentifier Is Nothing Then Me.m_PropertyIdentifier = String.Empty
			If Me.m_LocationNumber Is Nothing Then Me.m_LocationNumber = String.Empty
			If Me.m_SquareFootage Is Nothing Then Me.m_SquareFootage = String.Empty
			If Me.m_NumberOfStories Is Nothing Then Me.m_NumberOfStories = String.Empty
			If Me.m_YearBuilt Is Nothing Then Me.m_YearBuilt = String.Empty
			If Me.m_NumberOfBaths Is Nothing Then Me.m_NumberOfBaths = String.Empty
			If Me.m_ACIndicator Is Nothing Then Me.m_ACIndicator = String.Empty
			If Me.m_NumberOfFireplace Is Nothing Then Me.m_NumberOfFireplace = String.Empty
			If Me.m_BasementAreaSqFt Is Nothing Then Me.m_BasementAreaSqFt = String.Empty
			If Me.m_FinishedBasementSqFt Is Nothing Then Me.m_FinishedBasementSqFt = String.Empty
			If Me.m_ConstructionQuality Is Nothing Then Me.m_ConstructionQuality = String.Empty
			If Me.m_NumberOfBedrooms Is Nothing Then Me.m_NumberOfBedrooms = String.Empty
			If Me.m_PoolIndicator Is Nothing Then Me.m_PoolIndicator = String.Empty
			If Me.m_WoodBurningStove Is Nothing Then Me.m_WoodBurningStove = String.Empty
			If Me.m_AlarmType Is Nothing Then Me.m_AlarmType = String.Empty
			If Me.m_DeadboltLocks Is Nothing Then Me.m_DeadboltLocks = String.Empty
			If Me.m_DogBreed Is Nothing Then Me.m_DogBreed = String.Empty
			If Me.m_TrampolineOnPremises Is Nothing Then Me.m_TrampolineOnPremises = String.Empty
			If Me.m_BusinessOnPremises Is Nothing Then Me.m_BusinessOnPremises = String.Empty
			If Me.m_SmartHome Is Nothing Then Me.m_SmartHome = String.Empty
			If Me.m_RoofAge Is Nothing Then Me.m_RoofAge = String.Empty
			If Me.m_YearRoofReplaced Is Nothing Then Me.m_YearRoofReplaced = String.Empty
			If Me.m_RoofCoveringType Is Nothing Then Me.m_RoofCoveringType = String.Empty
			If Me.m_ShortTermRentalEndorsementOrCoverage Is Nothing Then Me.m_ShortTermRentalEndorsementOrCoverage = String.Empty
			' The date is restored through IsNothing and SetToEmpty, mirroring the SetToNothing
			' call made before writing.
			If Me.m_ChangeEffectiveDate.IsNothing Then Me.m_ChangeEffectiveDate.SetToEmpty
		End Sub

		''' <summary>
		''' The data contract serializer does not run field initializers when it creates the object.
		''' Members left out by EmitDefaultValue:=False are also never assigned, so any string
		''' missing from the input would be Nothing after reading. This callback sets each of these
		''' back to String.Empty, matching their initializers.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If Me.m_ContributingCompanyAMBestNumber Is Nothing Then Me.m_ContributingCompanyAMBestNumber = String.Empty
			If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
			If Me.m_InsuranceType Is Nothing Then Me.m_InsuranceType = String.Empty
			If Me.m_PropertyIdentifier Is Nothing Then Me.m_PropertyIdentifier = String.Empty
			If Me.m_LocationNumber Is Nothing Then Me.m_LocationNumber = String.Empty
			If Me.m_SquareFootage Is Nothing Then Me.m_SquareFootage = String.Empty
			If Me.m_NumberOfStories Is Nothing Then Me.m_NumberOfStories = String.Empty
			If Me.m_YearBuilt Is Nothing Then Me.m_YearBuilt = String.Empty
			If Me.m_NumberOfBaths Is Nothing Then Me.m_NumberOfBaths = String.Empty
			If Me.m_ACIndicator Is Nothing Then Me.m_ACIndicator = String.Empty
			If Me.m_NumberOfFireplace Is Nothing Then Me.m_NumberOfFireplace = String.Empty
			If Me.m_BasementAreaSqFt Is Nothing Then Me.m_BasementAreaSqFt = String.Empty
			If Me.m_FinishedBasementSqFt Is Nothing Then Me.m_FinishedBasementSqFt = String.Empty
			If Me.m_ConstructionQuality Is Nothing Then Me.m_ConstructionQuality = String.Empty
			If Me.m_NumberOfBedrooms Is Nothing Then Me.m_NumberOfBedrooms = String.Empty
			If Me.m_PoolIndicator Is Nothing Then Me.m_PoolIndicator = String.Empty
			If Me.m_WoodBurningStove Is Nothing Then Me.m_WoodBurningStove = String.Empty
			If Me.m_AlarmType Is Nothing Then Me.m_AlarmType = String.Empty
			If Me.m_DeadboltLocks Is Nothing Then Me.m_DeadboltLocks = String.Empty
			If Me.m_DogBreed Is Nothing Then Me.m_DogBreed = String.Empty
			If Me.m_TrampolineOnPremises Is Nothing Then Me.m_TrampolineOnPremises = String.Empty
			If Me.m_BusinessOnPremises Is Nothing Then Me.m_BusinessOnPremises = String.Empty
			If Me.m_SmartHome Is Nothing Then Me.m_SmartHome = String.Empty
			If Me.m_RoofAge Is Nothing Then Me.m_RoofAge = String.Empty
			If Me.m_YearRoofReplaced Is Nothing Then Me.m_YearRoofReplaced = String.Empty
			If Me.m_RoofCoveringType Is Nothing Then Me.m_RoofCoveringType = String.Empty
			If Me.m_ShortTermRentalEndorsementOrCoverage Is Nothing Then Me.m_ShortTermRentalEndorsementOrCoverage = String.Empty
			' A date missing from the input is moved from its nothing state to the empty state,
			' the same as after writing.
			If Me.m_ChangeEffectiveDate.IsNothing Then Me.m_ChangeEffectiveDate.SetToEmpty
		End Sub

#End Region


	End Class
End Namespace
