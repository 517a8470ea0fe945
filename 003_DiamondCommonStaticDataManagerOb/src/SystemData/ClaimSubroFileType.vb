' Represents one claim subro file type lookup row, adding the claimsubrofiletype_id value to the
' description data of GenericDescriptionSystemObject and carrying it through data contract
' serialization.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimSubroFileType : Inherits GenericDescriptionSystemObject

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
			ClaimSubroFileTypeId = CInt(dr("claimsubrofiletype_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		''' <summary>
		''' Because DataMember is on the private field, deserialization writes
		''' m_ClaimSubroFileTypeId directly and does not go through the property setter.
		''' </summary>
		<DataMember(name:="ClaimSubroFileTypeId")> Private m_ClaimSubroFileTypeId As Integer
		Public Property ClaimSubroFileTypeId() As Integer
			Get
				Return m_ClaimSubroFileTypeId
			End Get
			Set(value As Integer)
				m_ClaimSubroFileTypeId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
