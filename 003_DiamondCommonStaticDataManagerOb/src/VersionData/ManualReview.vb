' Keeps one integer id from the manualreview_id column of a DataRow on top of
' GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ManualReview
		Inherits GenericVersionObject

#Region "Member Variables"
		''' <summary>
		''' Stays 0 until loaded or set, and is also 0 after deserializing a message that lacks this
		''' element.
		''' </summary>
		<DataMember(Name:="ManualReviewId")>
		Private m_ManualReviewId As Integer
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
			' CInt parses a numeric string such as "12" and rounds fractional numbers to even,
			' while DBNull throws.
			ManualReviewId = CInt(dr("manualreview_id"))
        End Sub
#End Region

		Property ManualReviewId() As Integer
			Get
				Return m_ManualReviewId
			End Get
			Set(ByVal value As Integer)
				m_ManualReviewId = value
			End Set
		End Property

	End Class
End Namespace
