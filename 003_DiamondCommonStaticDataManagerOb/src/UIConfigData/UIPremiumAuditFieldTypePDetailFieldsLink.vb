' Links one premium audit field type id to a PDetailFields id and a PDetailTables id, loaded from
' a DataRow or DataRowView through the base constructors or set directly.
' LoadObjectSpecificFromDataRow reads the three id columns, and ToString prints them in type,
' tables, fields order.
Imports System.Runtime.Serialization

Namespace UIConfigData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIPremiumAuditFieldTypePDetailFieldsLink
        Inherits UIConfigObjectBase

#Region " Member Variables "
        <DataMember(Name:="UIPremiumAuditFieldTypeId")> Private m_UIPremiumAuditFieldTypeId As Integer
        <DataMember(Name:="PDetailFieldsId")> Private m_PDetailFieldsId As Integer
        <DataMember(Name:="PDetailTablesId")> Private m_PDetailTablesId As Integer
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

#Region " Overrides "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UIPremiumAuditFieldTypeId = Convert.ToInt32(dr("uipremiumauditfieldtype_id"))
            ' Fields are read before tables, the reverse of the ToString order; the three
            ' conversions are independent, and a DBNull in any column throws, leaving the earlier
            ' properties already set.
            PDetailFieldsId = Convert.ToInt32(dr("pdetailfields_id"))
            PDetailTablesId = Convert.ToInt32(dr("pdetailtables_id"))
        End Sub

        Public Overrides Function ToString() As String
            ' For field type 5, tables id 7 and fields id 12 this returns "FieldTypeId(5),
            ' PDetailTablesId(7), PDetailFieldsId(12)".
            Return String.Format("FieldTypeId({0}), PDetailTablesId({1}), PDetailFieldsId({2})", Me.UIPremiumAuditFieldTypeId, Me.PDetailTablesId, Me.PDetailFieldsId)
        End Function

#End Region

#Region " Properties "
        Public Property UIPremiumAuditFieldTypeId() As Integer
            Get
                Return m_UIPremiumAuditFieldTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIPremiumAuditFieldTypeId = value
            End Set
        End Property
        Public Property PDetailFieldsId() As Integer
            Get
                Return m_PDetailFieldsId
            End Get
            Set(ByVal value As Integer)
                m_PDetailFieldsId = value
            End Set
        End Property
        Public Property PDetailTablesId() As Integer
            Get
                Return m_PDetailTablesId
            End Get
            Set(ByVal value As Integer)
                m_PDetailTablesId = value
            End Set
        End Property
#End Region

    End Class

End Namespace
