' Represents one claim policy limit code lookup row, adding the claimpolicylimitcode_id value to
' the description data of GenericDescriptionSystemObject and serializing it as a data contract
' member.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimPolicyLimitCode : Inherits GenericDescriptionSystemObject

#Region "Constructors"
		''' <summary>
		''' The parameterless constructor leaves ClaimPolicyLimitCodeId at zero until the property
		''' is set.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

#End Region

#Region "Protected Overridable Member"
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			' CInt throws on DBNull, so every row passed in must carry this id.
			ClaimPolicyLimitCodeId = CInt(dr("claimpolicylimitcode_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimPolicyLimitCodeId")> Private m_ClaimPolicyLimitCodeId As Integer
		Public Property ClaimPolicyLimitCodeId() As Integer
			Get
				Return m_ClaimPolicyLimitCodeId
			End Get
			Set(value As Integer)
				m_ClaimPolicyLimitCodeId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
