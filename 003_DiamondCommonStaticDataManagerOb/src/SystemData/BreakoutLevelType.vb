' Wraps one breakout level type row in a serializable object holding the base fields and an
' integer id from breakoutleveltype_id.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class BreakoutLevelType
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
        ''' A DBNull or non-numeric id makes the implicit Integer conversion throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            BreakoutLevelTypeId = dr("breakoutleveltype_id")
        End Sub
        ''' <summary>
        ''' BreakoutLevel reads a column of the same name into its own BreakoutLevelTypeId.
        ''' </summary>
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
