' Request payload for loading loss-notice aircraft. It holds the master id, image number, version
' id and package part number. Each zero value is left out of the message and reads back as zero.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.LoadLossNoticeAircrafts

	''' <summary>
	''' KnownType adds LnAircraft to the types the serializer accepts when it reads or writes this
	''' request.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(LnAircraft))> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
		Private m_ClaimLnMasterId As Integer

		<DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
		Private m_ClaimLnImageNum As Integer

		''' <summary>
		''' This is sent as its own key next to the master id and image number. Like them, its wire
		''' name is fixed by the DataMember Name, not by the field.
		''' </summary>
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
		Private m_VersionId As Integer

		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
		Private m_PackagePartNum As Integer

		Public Property ClaimLnMasterId() As Integer
			Get
				Return m_ClaimLnMasterId
			End Get
			Set(value As Integer)
				m_ClaimLnMasterId = value
			End Set
		End Property

		Public Property ClaimLnImageNum() As Integer
			Get
				Return m_ClaimLnImageNum
			End Get
			Set(value As Integer)
				m_ClaimLnImageNum = value
			End Set
		End Property

		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(value As Integer)
				m_VersionId = value
			End Set
		End Property

		Public Property PackagePartNum() As Integer
			Get
				Return m_PackagePartNum
			End Get
			Set(value As Integer)
				m_PackagePartNum = value
			End Set
		End Property
	End Class

End Namespace
