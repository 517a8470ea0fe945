' Wraps one tax rate coverage type row as a serializable description object whose only extra field
' is its integer id. The DataRowView constructor passes drv.Row to the base, so both row
' constructors load the same way.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TaxRateCoverageType
        Inherits GenericDescriptionSystemObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' CType to Integer throws InvalidCastException when taxratecoveragetype_id holds
            ' DBNull, so that column must always be filled.
            TaxRateCoverageTypeId = CType(dr("taxratecoveragetype_id"), Integer)
        End Sub

        <DataMember(Name:="TaxRateCoverageTypeId")> Private m_TaxRateCoverageTypeId As Integer
        Public Property TaxRateCoverageTypeId() As Integer
            Get
                Return m_TaxRateCoverageTypeId
            End Get
            Set(ByVal value As Integer)
                m_TaxRateCoverageTypeId = value
            End Set
        End Property

    End Class

End Namespace
