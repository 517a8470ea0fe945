' Wraps one claim payee phrase row as a serializable lookup object, adding an integer id and an
' enabled flag to the description data of GenericDescriptionSystemObject. The row-loading override
' fills both values, and both are carried as data contract members.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimPayeePhrase : Inherits GenericDescriptionSystemObject

#Region "Constructors"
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
			ClaimPayeePhraseId = CInt(dr("claimpayeephrase_id"))
			' Convert.ToBoolean accepts a bit or numeric column and treats any nonzero value as
			' True, but it throws on DBNull rather than defaulting to False.
			Enabled = Convert.ToBoolean(dr("enabled"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimPayeePhraseId")> Private m_ClaimPayeePhraseId As Integer
		Public Property ClaimPayeePhraseId() As Integer
			Get
				Return m_ClaimPayeePhraseId
			End Get
			Set(value As Integer)
				m_ClaimPayeePhraseId = value
			End Set
		End Property

		<DataMember(name:="Enabled")> Private m_Enabled As Boolean
		Public Property Enabled() As Boolean
			Get
				Return m_Enabled
			End Get
			Set(ByVal Value As Boolean)
				m_Enabled = Value
			End Set
		End Property
#End Region

	End Class
End Namespace
