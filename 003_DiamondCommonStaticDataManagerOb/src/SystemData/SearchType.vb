' Describes one search type read from a data row: its id, search category, user category, default
' maximum result count and two flags. Each value is exposed only through a read-only property. All
' fields but m_IsOverride are protected, so derived types can still change them after loading. The
' DebuggerDisplay attribute shows the description and the id in the debugger.
Imports System.Runtime.Serialization

Namespace SystemData

<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DebuggerDisplay("{Description} (Id {SearchTypeId})")> _
Public Class SearchType
    Inherits GenericDescriptionSystemObject

    <DataMember(name:="SearchCategoryTypeId")> Protected m_SearchCategoryTypeId As Integer
    <DataMember(name:="SearchTypeId")> Protected m_SearchTypeId As Integer
    <DataMember(name:="UserCategoryId")> Protected m_UserCategoryId As Integer
    <DataMember(name:="MaximumResultCountDefaultValue")> Protected m_MaximumResultCountDefaultValue As Integer
    <DataMember(name:="DefaultSelection")> Protected m_DefaultSelection As Boolean
    <DataMember(name:="IsOverride")> Private m_IsOverride As Boolean

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(drv As DataRowView)
        MyBase.New(drv.Row)
    End Sub

    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub

    ''' <summary>
    ''' DirectCast needs each cell to hold exactly a boxed Integer or Boolean, so a DBNull cell, or
    ''' a column typed Int16 or Int64, throws InvalidCastException. Only searchtype_id goes through
    ''' Convert.ToInt32, which also accepts other numeric types.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)
        m_DefaultSelection = DirectCast(dr.Item("default_selection"), Boolean)
        m_IsOverride = DirectCast(dr.Item("is_override"), Boolean)
        m_MaximumResultCountDefaultValue = DirectCast(dr.Item("maximum_result_count_default_value"), Integer)
        m_SearchTypeId = Convert.ToInt32(dr.Item("searchtype_id"))
        m_UserCategoryId = DirectCast(dr.Item("usercategory_id"), Integer)
        m_SearchCategoryTypeId = DirectCast(dr.Item("searchcategory_id"), Integer)
    End Sub

    ''' <summary>
    ''' Loaded from the searchcategory_id column.
    ''' </summary>
    Public ReadOnly Property SearchCategoryTypeId As Integer
        Get
            Return m_SearchCategoryTypeId
        End Get
    End Property
    Public ReadOnly Property SearchTypeId As Integer
        Get
            Return m_SearchTypeId
        End Get
    End Property
    Public ReadOnly Property UserCategoryId As Integer
        Get
            Return m_UserCategoryId
        End Get
    End Property
    ''' <summary>
    ''' This is only a stored default, and nothing in this class applies it to a count of results.
    ''' </summary>
    Public ReadOnly Property MaximumResultCountDefaultValue As Integer
        Get
            Return m_MaximumResultCountDefaultValue
        End Get
    End Property
    Public ReadOnly Property DefaultSelection As Boolean
        Get
            Return m_DefaultSelection
        End Get
    End Property
    Public ReadOnly Property IsOverride As Boolean
        Get
            Return m_IsOverride
        End Get
    End Property
End Class
End Namespace
