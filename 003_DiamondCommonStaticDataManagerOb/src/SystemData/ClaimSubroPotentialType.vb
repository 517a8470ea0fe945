' Represents one claim subro potential type lookup row. It reads its id and also sets the
' inherited Description from the dscr column, a property this class does not declare itself.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimSubroPotentialType : Inherits GenericDescriptionSystemObject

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
			ClaimSubroPotentialTypeId = CInt(dr("claimsubropotentialtype_id"))
			' Convert.ToString maps a DBNull dscr to an empty string, so Description is set even
			' when the column is null.
			Description = Convert.ToString(dr("dscr"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimSubroPotentialTypeId")> Private m_ClaimSubroPotentialTypeId As Integer
		Public Property ClaimSubroPotentialTypeId() As Integer
			Get
				Return m_ClaimSubroPotentialTypeId
			End Get
			Set(value As Integer)
				m_ClaimSubroPotentialTypeId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
