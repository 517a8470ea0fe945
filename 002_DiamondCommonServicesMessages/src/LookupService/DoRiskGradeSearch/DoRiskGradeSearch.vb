' Defines the WCF message contracts for a risk grade search. RequestData carries the search text,
' a RiskGradeSelectionType and a version id, and ResponseData returns a collection of
' RiskGradeLookup entries. The request's serialization hooks keep SearchText out of the message
' when it is blank. They also make sure it is never Nothing once serialization or deserialization
' has finished.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Lookup
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Lookup

Namespace LookupService.DoRiskGradeSearch
#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		' The search text you wish to find.
		<DataMember(Name:="SearchText", EmitDefaultValue:=False)> Dim m_SearchText As String
		Public Property SearchText() As String
			Get
				Return m_SearchText
			End Get
			Set(ByVal value As String)
				m_SearchText = value
			End Set
		End Property

		''' <summary>
		''' An enum member at its default value is not written, and the receiver reads back that
		''' same default.
		''' </summary>
		<DataMember(Name:="SearchType", EmitDefaultValue:=False)> Dim m_SearchType As RiskGradeSelectionType
		Public Property SearchType() As RiskGradeSelectionType
			Get
				Return m_SearchType
			End Get
			Set(ByVal value As RiskGradeSelectionType)
				m_SearchType = value
			End Set
		End Property

		' Specifies the Version for which the lookup shall be returned.
		' If parameter is not set, the lookup will be for DiamondDate.
		<DataMember(Name:="VersionID", EmitDefaultValue:=False)> Dim m_VersionID As Integer
		''' <summary>
		''' A VersionID of 0 is the default, so it is left out of the message and the receiver also
		''' sees 0.
		''' </summary>
		Public Property VersionID() As Integer
			Get
				Return m_VersionID
			End Get
			Set(ByVal value As Integer)
				m_VersionID = value
			End Set
		End Property

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Turning empty or whitespace text into Nothing lets EmitDefaultValue drop the member,
			' so "" and "   " both travel as no SearchText at all.
			If String.IsNullOrWhiteSpace(m_SearchText) Then m_SearchText = Nothing
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' This runs after writing, so the sender's object is left with String.Empty rather
			' than Nothing. Whitespace such as "   " comes back as "", not as the original text.
			If m_SearchText Is Nothing Then m_SearchText = String.Empty
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A request that arrived without SearchText gets String.Empty, so service code can
			' read it without checking for Nothing.
			If m_SearchText Is Nothing Then m_SearchText = String.Empty
		End Sub
	End Class
#End Region

#Region " ResponseData "
	<DataContract()>
	<KnownType(GetType(RiskGradeLookup))>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " RiskGradeLookups "
		<DataMember(Name:="RiskGradeLookups", EmitDefaultValue:=False)> Dim m_RiskGradeLookups As InsCollection(Of RiskGradeLookup)
		''' <summary>
		''' Lazy creation means the getter never returns Nothing; once read, the collection is
		''' serialized even when empty.
		''' </summary>
		Public ReadOnly Property RiskGradeLookups() As InsCollection(Of RiskGradeLookup)
			Get
				If m_RiskGradeLookups Is Nothing Then
					m_RiskGradeLookups = New InsCollection(Of RiskGradeLookup)
				End If
				Return m_RiskGradeLookups
			End Get
		End Property
#End Region

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			'Nothing to do for now on base object.
		End Sub
	End Class
#End Region

#Region " Request "
	<MessageContract(WrapperName:="DoRiskGradeSearch.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
		End Sub
	End Class
#End Region

#Region " Response "
	<MessageContract(WrapperName:="DoRiskGradeSearch.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
		End Sub
	End Class
#End Region

End Namespace
