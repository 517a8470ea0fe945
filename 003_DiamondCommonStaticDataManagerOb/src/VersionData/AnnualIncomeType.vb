' Turns a row's annualincometype_id into an AnnualIncomeType object that can be serialized. The
' DataRow and DataRowView constructors pass the row to GenericVersionObject first.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AnnualIncomeType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AnnualIncomeTypeId")> Private m_AnnualIncomeTypeId As Integer
#End Region

#Region "Construtors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The value is converted implicitly, so the column must exist and be non-null or the
            ' load throws.
            AnnualIncomeTypeId = dr("annualincometype_id")
        End Sub

        Public Property AnnualIncomeTypeId() As Integer
            Get
                Return m_AnnualIncomeTypeId
            End Get
            Set(ByVal value As Integer)
                m_AnnualIncomeTypeId = value
            End Set
        End Property
    End Class
End Namespace
