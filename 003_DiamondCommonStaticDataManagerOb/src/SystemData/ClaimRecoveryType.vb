' Represents one claim recovery type lookup row with an id, a short description and an enabled
' flag on top of the inherited description data. The row-loading override reads the three columns,
' and each backing field is a named data contract member.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimRecoveryType : Inherits GenericDescriptionSystemObject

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
			ClaimRecoveryTypeId = CInt(dr("claimrecoverytype_id"))
			' ToString turns a DBNull short_dscr into an empty string instead of throwing, unlike
			' the id and enabled reads around it.
			ShortDescription = dr("short_dscr").ToString()
			Enabled = Convert.ToBoolean(dr("enabled"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimRecoveryTypeId")> Private m_ClaimRecoveryTypeId As Integer
		Public Property ClaimRecoveryTypeId() As Integer
			Get
				Return m_ClaimRecoveryTypeId
			End Get
			Set(value As Integer)
				m_ClaimRecoveryTypeId = value
			End Set
		End Property

		''' <summary>
		''' ShortDescription stays Nothing on an object built with the parameterless constructor,
		''' but after a row load it holds at least an empty string.
		''' </summary>
		<DataMember(name:="ShortDescription")> Private m_ShortDescription As String
		Public Property ShortDescription() As String
			Get
				Return m_ShortDescription
			End Get
			Set(ByVal Value As String)
				m_ShortDescription = Value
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
