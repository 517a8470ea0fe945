' Turns a row's annualreceiptstype_id into an AnnualReceiptsType object that can be serialized.
' The DataRow and DataRowView constructors pass the row to GenericVersionObject first.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AnnualReceiptsType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AnnualReceiptsTypeId")> Private m_AnnualReceiptsTypeId As Integer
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
            ' The value is converted implicitly, so annualreceiptstype_id must exist and be
            ' non-null or the load throws.
            AnnualReceiptsTypeId = dr("annualreceiptstype_id")
        End Sub

        Public Property AnnualReceiptsTypeId() As Integer
            Get
                Return m_AnnualReceiptsTypeId
            End Get
            Set(ByVal value As Integer)
                m_AnnualReceiptsTypeId = value
            End Set
        End Property
    End Class
End Namespace
