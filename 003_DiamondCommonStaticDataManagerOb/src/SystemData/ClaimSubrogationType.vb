' Represents one claim subrogation type lookup row, adding its integer id to the inherited
' description data and serializing it under the data contract namespace shared by these lookup
' classes.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimSubrogationType : Inherits GenericDescriptionSystemObject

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
			' This is the only column this class reads itself; CInt fails on DBNull, so the id
			' must be present.
			ClaimSubrogationTypeId = CInt(dr("claimsubrogationtype_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimSubrogationTypeId")> Private m_ClaimSubrogationTypeId As Integer
		Public Property ClaimSubrogationTypeId() As Integer
			Get
				Return m_ClaimSubrogationTypeId
			End Get
			Set(value As Integer)
				m_ClaimSubrogationTypeId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
