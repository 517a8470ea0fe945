' Represents one breakout level row as a serializable object with the base fields plus five
' values: an id, a table name, a parent level id, an identifier string, and a level type id whose
' column name matches the one read by BreakoutLevelType. The loading override copies the five
' columns in order, so a failure partway leaves the earlier properties set.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class BreakoutLevel
        Inherits GenericDescriptionSystemObject
        Public Sub New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            BreakoutLevelId = dr("breakoutlevel_id")
            ' Assigning the Object to a String property converts it, so DBNull throws
            ' InvalidCastException rather than yielding Nothing.
            BreakoutLevelTableName = dr("breakoutleveltable_name")
            ' The parent id is an Integer like the other ids, so a row whose parent column is
            ' DBNull cannot be loaded. Any non-null number is accepted without checking that it
            ' matches an existing level.
            ParentBreakoutLevelId = dr("parentbreakoutlevel_id")
            Identifier = dr("identifier")
            BreakoutLevelTypeId = dr("breakoutleveltype_id")
        End Sub
        <DataMember(Name:="BreakoutLevelId")> _
        Private m_BreakoutLevelId As Integer
        Public Property BreakoutLevelId() As Integer
            Get
                Return m_BreakoutLevelId
            End Get
            Set(ByVal Value As Integer)
                m_BreakoutLevelId = Value
            End Set
        End Property
        <DataMember(Name:="BreakoutLevelTableName")> _
        Private m_BreakoutLevelTableName As String
        Public Property BreakoutLevelTableName() As String
            Get
                Return m_BreakoutLevelTableName
            End Get
            Set(ByVal Value As String)
                m_BreakoutLevelTableName = Value
            End Set
        End Property
        ''' <summary>
        ''' This field is serialized as ParentBreakoutLevelId, and a new object from the
        ''' parameterless constructor has 0 here.
        ''' </summary>
        <DataMember(Name:="ParentBreakoutLevelId")> _
        Private m_ParentBreakoutLevelId As Integer
        Public Property ParentBreakoutLevelId() As Integer
            Get
                Return m_ParentBreakoutLevelId
            End Get
            Set(ByVal Value As Integer)
                m_ParentBreakoutLevelId = Value
            End Set
        End Property
        <DataMember(Name:="Identifier")> _
        Private m_Identifier As String
        Public Property Identifier() As String
            Get
                Return m_Identifier
            End Get
            Set(ByVal Value As String)
                m_Identifier = Value
            End Set
        End Property
        <DataMember(Name:="BreakoutLevelTypeId")> _
        Private m_BreakoutLevelTypeId As Integer
        Public Property BreakoutLevelTypeId() As Integer
            Get
                Return m_BreakoutLevelTypeId
            End Get
            Set(ByVal Value As Integer)
                m_BreakoutLevelTypeId = Value
            End Set
        End Property

    End Class

End Namespace
