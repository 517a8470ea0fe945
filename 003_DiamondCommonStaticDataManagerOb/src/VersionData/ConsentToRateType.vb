' Pairs a consent-to-rate type id with a coverage code id for a versioned record.
' LoadObjectSpecificFromDataRow reads both from a DataRow, and both are kept in private fields
' marked as data members. The property CoverageCodeIdId and its data member name carry the
' repeated Id, while the source column is coveragecode_id, so the serialized name and the column
' name differ and must be changed separately.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ConsentToRateType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="ConsentToRateTypeId")> _
		Private m_ConsentToRateTypeId As Integer

		<DataMember([Name]:="CoverageCodeIdId")> _
		Private m_CoverageCodeIdId As Integer

#End Region 'Class Level Declarations ...

#Region " Public Methods & Functions "

#Region " Constructor "

		Public Sub New()

			MyBase.New()

		End Sub

		Public Sub New(ByVal drv As DataRowView)

			MyBase.New(drv)

		End Sub

		Public Sub New(ByVal dr As DataRow)

			MyBase.New(dr)

		End Sub

#End Region 'Constructor ...

#Region " Load/Delete/Save Object "

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

			' The consent id is assigned before the coverage code is read, so if coveragecode_id
			' is null or missing, the object keeps the new consent id alongside whatever coverage
			' code it held before.
			ConsentToRateTypeId = CType(dr("consenttoratetype_id"), Integer)
			CoverageCodeIdId = CType(dr("coveragecode_id"), Integer)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		''' <summary>Gets/Sets the consent to rate type id</summary>
		Public Property ConsentToRateTypeId() As Integer
			Get
				Return Me.m_ConsentToRateTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_ConsentToRateTypeId = value
			End Set
		End Property

		''' <summary>Gets/Sets the coverage code id</summary>
		Public Property CoverageCodeIdId() As Integer
			Get
				Return Me.m_CoverageCodeIdId
			End Get
			Set(ByVal value As Integer)
				Me.m_CoverageCodeIdId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
