Imports System.Runtime.Serialization

Namespace ClaimsService.LoadActivity
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Keys that scope the activity load. Each is omitted from the wire when it is 0 and read
		''' back as 0, so a 0 claimant or feature number is the same as not sending one.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer

		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer

		<DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> Private m_FeatureNum As Integer

		''' <summary>
		''' Gets or sets the ClaimControlId value.
		''' </summary>
		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the ClaimantNumber value.
		''' </summary>
		Public Property ClaimantNum() As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimantNum = value
			End Set
		End Property

		''' <summary>
		''' Gets or sets the FeatureNum value.
		''' </summary>
		Public Property FeatureNum() As Integer
			Get
				Return m_FeatureNum
			End Get
			Set(ByVal value As Integer)
				m_FeatureNum = value
			End Set
		End Property
	End Class
End Namespace
