' Represents one claim personnel type lookup row, adding an integer id and an enabled flag to the
' inherited description data. The row-loading override fills both, and each is a named data
' contract member.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimPersonnelType : Inherits GenericDescriptionSystemObject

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
			ClaimPersonnelTypeId = CInt(dr("claimpersonneltype_id"))
			' The enabled column must be non-null, because Convert.ToBoolean throws on DBNull
			' rather than defaulting to False.
			Enabled = Convert.ToBoolean(dr("enabled"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimPersonnelTypeId")> Private m_ClaimPersonnelTypeId As Integer
		Public Property ClaimPersonnelTypeId() As Integer
			Get
				Return m_ClaimPersonnelTypeId
			End Get
			Set(value As Integer)
				m_ClaimPersonnelTypeId = value
			End Set
		End Property

		''' <summary>
		''' The attribute sits on the private field, so the data contract serializer reads and
		''' writes the field, not the property.
		''' </summary>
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
