' Request payload for LoadTransaction made of five integer keys: version, claim control, claimant,
' feature and transaction number.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Namespace ClaimsService.LoadTransaction
<DataContract>
Public Class RequestData
    Inherits RequestDataBase

	''' <summary>
	''' Each of the five members uses emitDefaultValue false, so any key left at 0 is dropped from
	''' the message and deserializes back as 0; the receiver cannot tell 0 from absent.
	''' </summary>
	<DataMember(Name:="VersionId", emitDefaultValue:=false)> 
	Private m_VersionId As Integer

	Public Property VersionId() As Integer
		Get
			Return m_VersionId
		End Get
		Set(value As Integer)
			m_VersionId = value
		End Set
	End Property

	<DataMember(Name:="ClaimControlId", emitDefaultValue:=false)> 
	Private m_ClaimControlId As Integer

	Public Property ClaimControlId() As Integer
		Get
			Return m_ClaimControlId
		End Get
		Set(value As Integer)
			m_ClaimControlId = value
		End Set
	End Property

	<DataMember(Name:="ClaimantNum", emitDefaultValue:=false)> 
	Private m_ClaimantNum As Integer

	Public Property ClaimantNum() As Integer
		Get
			Return m_ClaimantNum
		End Get
		Set(value As Integer)
			m_ClaimantNum = value
		End Set
	End Property

	<DataMember(Name:="ClaimFeatureNum", emitDefaultValue:=false)> 
	Private m_ClaimFeatureNum As Integer

	Public Property ClaimFeatureNum() As Integer
		Get
			Return m_ClaimFeatureNum
		End Get
		Set(value As Integer)
			m_ClaimFeatureNum = value
		End Set
	End Property

	''' <summary>
	''' No range check happens here; negative values are serialized exactly as given.
	''' </summary>
	<DataMember(Name:="TransactionNum", emitDefaultValue:=false)> 
	Private m_TransactionNum As Integer

	Public Property TransactionNum() As Integer
		Get
			Return m_TransactionNum
		End Get
		Set(value As Integer)
			m_TransactionNum = value
		End Set
	End Property

End Class
End Namespace
