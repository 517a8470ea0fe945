' Wraps one breakout detail type row as a serializable object with the base fields plus an integer
' id from breakoutdetailtype_id.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class BreakoutDetailType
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
        ''' Only the id is read here, and a DBNull id throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            BreakoutDetailTypeId = dr("breakoutdetailtype_id")
        End Sub
        ''' <summary>
        ''' This id's column name matches one of the ids read by BreakoutDetailTypeVersion.
        ''' </summary>
        <DataMember(Name:="BreakoutDetailTypeId")> _
        Private m_BreakoutDetailTypeId As Integer
        Public Property BreakoutDetailTypeId() As Integer
            Get
                Return m_BreakoutDetailTypeId
            End Get
            Set(ByVal Value As Integer)
                m_BreakoutDetailTypeId = Value
            End Set
        End Property

    End Class
End Namespace
