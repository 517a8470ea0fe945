' Describes one premium audit node type with its own id, the id held in
' UIPremiumAuditNodeTypeParent, a caption, a description and a table order. Objects are built from
' a DataRow or DataRowView handed to the base constructors, or set directly.
' LoadObjectSpecificFromDataRow converts the five columns, and ToString lists all five values in
' declaration order.
Imports System.Runtime.Serialization

Namespace UIConfigData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIPremiumAuditNodeType
        Inherits UIConfigObjectBase

#Region " Member Variables "
        <DataMember(Name:="UIPremiumAuditNodeTypeId")> Private m_UIPremiumAuditNodeTypeId As Integer
        ''' <summary>
        ''' The parent is a plain Integer, not a nullable one, so an object never loaded reports 0,
        ''' and a row can only carry its parent as some integer value.
        ''' </summary>
        <DataMember(Name:="UIPremiumAuditNodeTypeParent")> Private m_UIPremiumAuditNodeTypeParent As Integer
        <DataMember(Name:="Caption")> Private m_Caption As String
        <DataMember(Name:="Description")> Private m_Description As String
        <DataMember(Name:="Tableorder")> Private m_Tableorder As Integer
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
            UIPremiumAuditNodeTypeId = Convert.ToInt32(dr("uipremiumauditnodetype_id"))
            ' Convert.ToInt32 throws on DBNull, so a row whose uipremiumauditnodetype_parent is
            ' null fails to load here, after the id has already been set.
            UIPremiumAuditNodeTypeParent = Convert.ToInt32(dr("uipremiumauditnodetype_parent"))
            ' Caption and dscr go through Convert.ToString, so a DBNull in either becomes an empty
            ' string instead of failing.
            Caption = Convert.ToString(dr("caption"))
            Description = Convert.ToString(dr("dscr"))
            Tableorder = Convert.ToInt32(dr("tableorder"))
        End Sub

        Public Overrides Function ToString() As String
            ' For id 3, parent 1, caption A, description B and order 2 this returns
            ' "NodeTypeId(3), Parent(1), Caption(A), Description(B), Tableorder(2)".
            Return String.Format("NodeTypeId({0}), Parent({1}), Caption({2}), Description({3}), Tableorder({4})",
                                 Me.UIPremiumAuditNodeTypeId,
                                 Me.UIPremiumAuditNodeTypeParent,
                                 Me.Caption,
                                 Me.Description,
                                 Me.Tableorder)
        End Function

#End Region

#Region " Properties "
        Public Property UIPremiumAuditNodeTypeId() As Integer
            Get
                Return m_UIPremiumAuditNodeTypeId
            End Get
            Set(ByVal Value As Integer)
                m_UIPremiumAuditNodeTypeId = Value
            End Set
        End Property
        Public Property UIPremiumAuditNodeTypeParent() As Integer
            Get
                Return m_UIPremiumAuditNodeTypeParent
            End Get
            Set(ByVal Value As Integer)
                m_UIPremiumAuditNodeTypeParent = Value
            End Set
        End Property
        Public Property Caption() As String
            Get
                Return m_Caption
            End Get
            Set(ByVal Value As String)
                m_Caption = Value
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property
        Public Property Tableorder() As Integer
            Get
                Return m_Tableorder
            End Get
            Set(ByVal Value As Integer)
                m_Tableorder = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
