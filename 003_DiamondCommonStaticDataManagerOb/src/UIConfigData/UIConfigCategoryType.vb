' Represents one UI configuration category row, with an id, a description and an ActiveType
' integer. It is built from a DataRow through the inherited loaders or restored from
' contract-serialized data.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace UIConfigData
    <Serializable(), _
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UIConfigCategoryType
        Inherits UIConfigObjectBase

        <DataMember(Name:="UIConfigCategoryTypeId")> _
        Private m_UIConfigCategoryTypeId As Integer
        <DataMember(Name:="Description")> _
        Private m_Description As String
        <DataMember(Name:="ActiveType")> _
        Private m_ActiveType As Integer

        Public Sub New()
            ' Parameterless constructor for serialization.
        End Sub 'New

        ''' <summary>
        ''' Runs the base parameterless constructor implicitly, then loads the row through the
        ''' inherited LoadFromDataRowView.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            LoadFromDataRowView(drv)
        End Sub 'New

        Public Sub New(ByVal dr As DataRow)
            LoadFromDataRow(dr)
        End Sub 'New

        ''' <summary>
        ''' Maps the three columns through the properties. An integer column holding DBNull throws
        ''' InvalidCastException, while a DBNull dscr becomes an empty string through ToString.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            UIConfigCategoryTypeId = CType(dr("uiconfigcategorytype_id"), Integer)
            Description = dr("dscr").ToString
            ' ActiveType keeps the raw integer from the activetype column; nothing here restricts
            ' it to particular values.
            ActiveType = CType(dr("activetype"), Integer)
        End Sub 'LoadObjectSpecificFromDataRow

        Public Property UIConfigCategoryTypeId() As Integer
            Get
                Return m_UIConfigCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_UIConfigCategoryTypeId = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property ActiveType() As Integer
            Get
                Return m_ActiveType
            End Get
            Set(ByVal value As Integer)
                m_ActiveType = value
            End Set
        End Property

    End Class
End Namespace
