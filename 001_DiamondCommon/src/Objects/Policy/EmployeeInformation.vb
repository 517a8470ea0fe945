' Holds employment-related values as a data-contract entity: one text value (Occupation) and five
' integers for type ids, durations and counts. Every setter hands the field, the new value and the
' property name to SetFieldValue. IsEmpty is derived from four of the integers only, so an
' instance with just Occupation or EmploymentNum set still reports empty. Three serialization
' callbacks keep Occupation as String.Empty in memory while letting a blank value drop out of the
' payload: it is set to Nothing just before writing, restored just after writing, and filled in
' after reading when the payload lacked it.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Interfaces
Imports Ralrolor.Common.Interfaces
Imports System.Xml.Serialization

Namespace Objects.Policy

	''' <summary>
	''' Represents the EmployeeInformation object.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
	Public Class EmployeeInformation
		Inherits Entity

#Region " Data Elements "

		''' <summary>
		''' Because EmitDefaultValue:=False is set, this member is omitted when it is Nothing and
		''' each integer below is omitted when it is 0, so a zero and an absent value read back the
		''' same.
		''' </summary>
		<DataMember(Name:="Occupation", EmitDefaultValue:=False)> Protected m_Occupation As String
		<DataMember(Name:="DriverdurationtypeId", EmitDefaultValue:=False)> Protected m_DriverdurationtypeId As Integer
		<DataMember(Name:="Duration", EmitDefaultValue:=False)> Protected m_Duration As Integer
		<DataMember(Name:="DriveroccupationtypeId", EmitDefaultValue:=False)> Protected m_DriveroccupationtypeId As Integer
		<DataMember(Name:="YearsEmployed", EmitDefaultValue:=False)> Protected m_YearsEmployed As Integer
		<DataMember(Name:="EmploymentNum", EmitDefaultValue:=False)> Protected m_EmploymentNum As Integer
#End Region

#Region " Constructors "

		''' <summary>
		''' Instantiates a new EmployeeInformation object.
		''' </summary>
		Public Sub New()
			MyBase.New()
			' Occupation starts as String.Empty rather than Nothing, and the serialization
			' callbacks below keep it that way across a round trip.
			Me.m_Occupation = String.Empty
		End Sub
#End Region

#Region " Public Properties "

		Public Property Occupation() As String
			Get
				Return m_Occupation
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Occupation, value, "Occupation")
			End Set
		End Property

		Public Property DriverdurationtypeId() As Integer
			Get
				Return m_DriverdurationtypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_DriverdurationtypeId, value, "DriverdurationtypeId")
			End Set
		End Property

		Public Property Duration() As Integer
			Get
				Return m_Duration
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_Duration, value, "Duration")
			End Set
		End Property

		Public Property DriveroccupationtypeId() As Integer
			Get
				Return m_DriveroccupationtypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_DriveroccupationtypeId, value, "DriveroccupationtypeId")
			End Set
		End Property

		Public Property YearsEmployed() As Integer
			Get
				Return m_YearsEmployed
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_YearsEmployed, value, "YearsEmployed")
			End Set
		End Property

		Public Property EmploymentNum() As Integer
			Get
				Return m_EmploymentNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_EmploymentNum, value, "EmploymentNum")
			End Set
		End Property

		Public Overrides ReadOnly Property IsEmpty() As Boolean
			Get
				Return Not (HasEmployeeInformation())
			End Get
		End Property

		Private Function HasEmployeeInformation() As Boolean
			' Any one of these four values above zero makes the object non-empty. Zero or negative
			' values, Occupation and EmploymentNum are not checked, so YearsEmployed = 3 alone
			' gives IsEmpty = False, while EmploymentNum = 5 alone gives IsEmpty = True.
			If DriverdurationtypeId > 0 OrElse _
			   Duration > 0 OrElse _
			   DriveroccupationtypeId > 0 OrElse _
			   YearsEmployed > 0 Then
				Return True
			Else
				Return False
			End If
		End Function


#End Region

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Whitespace-only text such as "  " is turned into Nothing so EmitDefaultValue:=False
			' drops the member; after OnSerializedMethod runs it holds String.Empty, not the
			' original spaces.
			If String.IsNullOrWhiteSpace(Me.m_Occupation) Then
				Me.m_Occupation = Nothing
			End If
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_Occupation Is Nothing Then
				Me.m_Occupation = String.Empty
			End If
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' The data-contract deserializer does not run the constructor, so an Occupation
			' omitted from the payload would otherwise stay Nothing.
			If Me.m_Occupation Is Nothing Then
				Me.m_Occupation = String.Empty
			End If
		End Sub
	End Class

End Namespace
