' Holds the display values of a claim coverage: an include-in-property-CLUE-file flag plus
' description, limit and deductible text. Serialization callbacks keep blank strings out of the
' output while keeping them non-null in memory. Before writing, blank text becomes Nothing; after
' writing and after reading, Nothing becomes String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
''' <summary>
''' Object to hold the values of the Coverage Display custom fields
''' </summary>
<Serializable(), DataContract(Name:="ClaimCoverageDisplay", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ClaimCoverageDisplay
	Inherits InsObject
#Region "Properties"
	''' <summary>
	''' A False flag is omitted on write because EmitDefaultValue is False, and it comes back False
	''' when read.
	''' </summary>
	<DataField("include_in_property_clue_file")> _
	<DataMember(Name:="IncludeInPropertyCLUEFile", EmitDefaultValue:=False)> _
	Protected m_IncludeInPropertyCLUEFile As Boolean

	<DataField("dscr")> _
	<DataMember(Name:="Description", EmitDefaultValue:=False)> _
	Protected m_Description As String

	<DataField("limit_display")> _
	<DataMember(Name:="LimitDisplay", EmitDefaultValue:=False)> _
	Protected m_LimitDisplay As String

	<DataField("deductible")> _
	<DataMember(Name:="Deductible", EmitDefaultValue:=False)> _
	Protected m_Deductible As String
#End Region

#Region "Public Properties"

	Public Property IncludeInPropertyCLUEFile() As Boolean
		Get
			Return m_IncludeInPropertyCLUEFile
		End Get
		Set(ByVal value As Boolean)
			SetFieldValue(Of Boolean)(m_IncludeInPropertyCLUEFile, value, "IncludeInPropertyCLUEFile", True)
		End Set
	End Property

	Public Property Description() As String
		Get
			Return m_Description
		End Get
		Set(ByVal value As String)
			SetFieldValue(Of String)(m_Description, value, "Description", True)
		End Set
	End Property

	Public Property LimitDisplay() As String
		Get
			Return m_LimitDisplay
		End Get
		Set(ByVal value As String)
			SetFieldValue(Of String)(m_LimitDisplay, value, "LimitDisplay", True)
		End Set
	End Property

	Public Property Deductible() As String
		Get
			Return m_Deductible
		End Get
		Set(ByVal value As String)
			SetFieldValue(Of String)(m_Deductible, value, "Deductible", True)
		End Set
	End Property
#End Region

#Region "Serialization Methods"
	<System.Runtime.Serialization.OnSerializing()> _
	Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
		' Null, empty or whitespace-only text is cleared so EmitDefaultValue False leaves the
		' member out; for example, a Description of three spaces is not written at all.
		If (String.IsNullOrWhiteSpace(m_Description)) Then
			m_Description = Nothing
		End If
		If (String.IsNullOrWhiteSpace(m_LimitDisplay)) Then
			m_LimitDisplay = Nothing
		End If
		If (String.IsNullOrWhiteSpace(m_Deductible)) Then
			m_Deductible = Nothing
		End If
	End Sub

	<System.Runtime.Serialization.OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
		' Runs after writing and puts String.Empty back in place of Nothing, so a whitespace-only
		' value such as "  " ends up as "" rather than its original text.
		If m_Description Is Nothing Then
			m_Description = String.Empty
		End If
		If m_LimitDisplay Is Nothing Then
			m_LimitDisplay = String.Empty
		End If
		If m_Deductible Is Nothing Then
			m_Deductible = String.Empty
		End If
	End Sub

	<System.Runtime.Serialization.OnDeserializedAttribute()> _
	Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
		' Members absent from the incoming data deserialize as Nothing; replacing them with
		' String.Empty lets callers use the strings without a null check.
		If m_Description Is Nothing Then
			m_Description = String.Empty
		End If
		If m_LimitDisplay Is Nothing Then
			m_LimitDisplay = String.Empty
		End If
		If m_Deductible Is Nothing Then
			m_Deductible = String.Empty
		End If
	End Sub
#End Region

End Class
End Namespace
