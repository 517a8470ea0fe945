' Holds one breakout type row as a serializable object: the base fields plus the integer id read
' from breakouttype_id.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class BreakoutType
        Inherits GenericDescriptionSystemObject
        Public Sub New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
        ''' <summary>
        ''' A missing column throws ArgumentException from the row indexer, and a DBNull value
        ''' throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            BreakoutTypeId = dr("breakouttype_id")
        End Sub
        ''' <summary>
        ''' BreakoutDetailTypeVersion reads a column of the same name.
        ''' </summary>
        <DataMember(Name:="BreakoutTypeId")> _
        Private m_BreakoutTypeId As Integer
        Public Property BreakoutTypeId() As Integer
            Get
                Return m_BreakoutTypeId
            End Get
            Set(ByVal Value As Integer)
                m_BreakoutTypeId = Value
            End Set
        End Property

    End Class
End Namespace
