' Wraps one integer id taken from the locationunderwritingcode_id column, and GenericVersionObject
' handles construction.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class LocationUnderwritingCode
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' The contract name matches the public property name, so serialized messages and code use
		''' the same identifier, even though the field is what gets written.
		''' </summary>
		<DataMember(Name:="LocationUnderwritingCodeId")>
		Private m_LocationUnderwritingCodeId As Integer
#End Region


#Region " Constructors "
		Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region " Methods "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' Fails with InvalidCastException on DBNull and with ArgumentException on a missing
			' column.
			LocationUnderwritingCodeId = CInt(dr("locationunderwritingcode_id"))
        End Sub
#End Region

		Property LocationUnderwritingCodeId() As Integer
			Get
				Return m_LocationUnderwritingCodeId
			End Get
			Set(ByVal value As Integer)
				m_LocationUnderwritingCodeId = value
			End Set
		End Property

	End Class
End Namespace
