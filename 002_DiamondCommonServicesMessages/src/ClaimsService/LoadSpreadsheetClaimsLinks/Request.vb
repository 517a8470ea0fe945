' Asks LoadSpreadsheetClaimsLinks for links at a claim control id, a unit number and a spreadsheet
' level. Both classes also carry the Serializable attribute, so serializers that rely on that
' attribute can handle them, as well as the data contract serializer.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums

Namespace ClaimsService.LoadSpreadsheetClaimsLinks
	<Serializable()> _
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer = Nothing
		<DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
		Private m_UnitNum As Integer = Nothing
		''' <summary>
		''' An enum's Nothing is its zero value, which EmitDefaultValue drops, so a zero level is
		''' not sent and reads back as zero.
		''' </summary>
		<DataMember(Name:="Level", EmitDefaultValue:=False)> _
		Private m_Level As SpreadsheetLevelType = Nothing


		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		Public Property UnitNum() As Integer
			Get
				Return m_UnitNum
			End Get
			Set(ByVal value As Integer)
				m_UnitNum = value
			End Set
		End Property

		Public Property Level() As SpreadsheetLevelType
			Get
				Return m_Level
			End Get
			Set(ByVal value As SpreadsheetLevelType)
				m_Level = value
			End Set
		End Property
	End Class

	<Serializable()> _
	<MessageContract(WrapperName:="LoadSpreadsheetClaimsLinks.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

End Namespace
