' Represents one model SQL script row on top of the inherited description fields. It holds its id,
' a connection type id, a connection description and a stored procedure name. The row constructors
' pass the row to the base, and the load override reads four columns, two as integers and two as
' text.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ModelSqlScript
        Inherits GenericDescriptionSystemObject

#Region "Private variables"
        <DataMemberAttribute(Name:="ModelSQLScriptId")> _
        Private m_ModelSQLScriptId As Integer
        <DataMemberAttribute(Name:="ConnectionTypeId")> _
        Private m_ConnectionTypeId As Integer
        <DataMemberAttribute(Name:="StoredProcedureName")> _
        Private m_StoredProcedureName As String
        ''' <summary>
        ''' Kept separate from the inherited Description and filled from the connection_dscr column.
        ''' </summary>
        <DataMemberAttribute(Name:="ConnectionDescription")> _
        Private m_ConnectionDescription As String
#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        ''' <summary>
        ''' The two ids use CType and throw InvalidCastException on DBNull. The two text columns use
        ''' ToString and give an empty string instead, so StoredProcedureName can be empty after a
        ''' load.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ModelSQLScriptId = CType(dr("modelsqlscript_id"), Integer)
            ConnectionTypeId = CType(dr("connectiontype_id"), Integer)
            ConnectionDescription = dr("connection_dscr").ToString()
            ' Read last, so a failure in any earlier column leaves StoredProcedureName at its
            ' previous value.
            StoredProcedureName = dr("sp_name").ToString()
        End Sub

#Region " Property Definitions "
        Public Property ModelSQLScriptId() As Integer
            Get
                Return m_ModelSQLScriptId
            End Get
            Set(ByVal value As Integer)
                m_ModelSQLScriptId = value
            End Set
        End Property

        Public Property ConnectionTypeId() As Integer
            Get
                Return m_ConnectionTypeId
            End Get
            Set(ByVal value As Integer)
                m_ConnectionTypeId = value
            End Set
        End Property
        Public Property StoredProcedureName() As String
            Get
                Return m_StoredProcedureName
            End Get
            Set(ByVal value As String)
                m_StoredProcedureName = value
            End Set
        End Property
        Public Property ConnectionDescription() As String
            Get
                Return m_ConnectionDescription
            End Get
            Set(ByVal value As String)
                m_ConnectionDescription = value
            End Set
        End Property
#End Region

    End Class
End Namespace
