Imports System.Runtime.Serialization

Namespace VersionData

    ''' <summary>
    ''' Lookup record holding only the diagram code type id, on top of GenericVersionObject.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class DiagramCodeType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Generic Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New()
            ' Deserialized copies are built without this constructor, so anything set up here is
            ' absent on them.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor with datarow view
        ''' </summary>
        ''' <param name="drv">DataRowView</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor with datarow from a datatable
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Loads the datarow into the object
        ''' </summary>
        ''' <param name="dr">DataRow</param>
        ''' <remarks>
        ''' </remarks>
        ''' <history>
        ''' 	Created
        ''' </history>
        ''' 
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' diagramcodetype_id is required and must be non-null, or CType throws
            ' InvalidCastException.
            Me.DiagramCodeTypeId = CType(dr("diagramcodetype_id"), Integer)
        End Sub


#Region " Properties "
        ''' <summary>
        ''' This name is what service peers match on; altering it makes the id arrive as 0.
        ''' </summary>
        <DataMember(Name:="DiagramCodeTypeId")> _
        Private m_DiagramCodeTypeId As Integer

#End Region

#Region " Public Properties "
        Public Property DiagramCodeTypeId() As Integer
            Get
                Return m_DiagramCodeTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DiagramCodeTypeId = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
