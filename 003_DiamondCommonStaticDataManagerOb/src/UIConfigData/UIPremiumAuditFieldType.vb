' Describes one premium audit field type, an id and a description, built from a DataRow or
' DataRowView through the base constructors or set directly. LoadObjectSpecificFromDataRow reads
' the uipremiumauditfieldtype_id and dscr columns, and ToString formats both.
Imports System.Runtime.Serialization

Namespace UIConfigData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIPremiumAuditFieldType
        Inherits UIConfigObjectBase

#Region " Member Variables "
        <DataMember(Name:="UIPremiumAuditFieldTypeId")> Private m_UIPremiumAuditFieldTypeId As Integer
        <DataMember(Name:="Description")> Private m_Description As String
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
            ' A DBNull dscr becomes an empty string through Convert.ToString, whereas a DBNull id
            ' makes Convert.ToInt32 throw before the description is read.
            Description = Convert.ToString(dr("dscr"))
        End Sub

        Public Overrides Function ToString() As String
            ' For id 5 and description A this returns "FieldTypeId(5), Description(A)"; a Nothing
            ' description prints as empty.
            Return String.Format("FieldTypeId({0}), Description({1})", Me.UIPremiumAuditFieldTypeId, Me.Description)
        End Function

#End Region

#Region " Properties "
        Public Property UIPremiumAuditFieldTypeId() As Integer
            Get
                Return m_UIPremiumAuditFieldTypeId
            End Get
            Set(value As Integer)
                m_UIPremiumAuditFieldTypeId = value
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                m_Description = value
            End Set
        End Property
#End Region

    End Class

End Namespace
