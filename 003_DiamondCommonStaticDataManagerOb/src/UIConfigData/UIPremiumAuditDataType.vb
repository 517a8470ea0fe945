' Describes one premium audit data type, an id with a description, built from a DataRow or
' DataRowView through the base constructors or set directly. LoadObjectSpecificFromDataRow reads
' the uipremiumauditdatatype_id and dscr columns, and ToString renders both values.
Imports System.Runtime.Serialization

Namespace UIConfigData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIPremiumAuditDataType
        Inherits UIConfigObjectBase

#Region " Member Variables "
        <DataMember(Name:="UIPremiumAuditDataTypeId")> Private m_UIPremiumAuditDataTypeId As Integer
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
            UIPremiumAuditDataTypeId = Convert.ToInt32(dr("uipremiumauditdatatype_id"))
            ' Convert.ToString turns DBNull into an empty string, so a null description loads as
            ' empty, while a DBNull id makes Convert.ToInt32 throw.
            Description = Convert.ToString(dr("dscr"))
        End Sub

        Public Overrides Function ToString() As String
            ' For id 2 and description A this returns "DataTypeId(2), Description(A)"; a
            ' description of Nothing prints as empty.
            Return String.Format("DataTypeId({0}), Description({1})", Me.UIPremiumAuditDataTypeId, Me.Description)
        End Function

#End Region

#Region " Properties "
        Public Property UIPremiumAuditDataTypeId() As Integer
            Get
                Return m_UIPremiumAuditDataTypeId
            End Get
            Set(value As Integer)
                m_UIPremiumAuditDataTypeId = value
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
