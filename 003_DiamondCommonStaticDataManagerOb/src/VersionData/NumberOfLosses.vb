' Holds two ids, NumberOfLossesId and NumberOfLossesTypeId, in a data contract object. The
' constructors pass a DataRow or DataRowView to GenericVersionObject, and
' LoadObjectSpecificFromDataRow reads both ids from their columns.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class NumberOfLosses
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#Region " Public Properties "
        <DataMember(Name:="NumberOfLossesId")> _
        Private m_NumberOfLossesId As Integer
        Public Property NumberOfLossesId() As Integer
            Get
                Return Me.m_NumberOfLossesId
            End Get
            Set(ByVal Value As Integer)
                Me.m_NumberOfLossesId = Value
            End Set
        End Property
        <DataMember(Name:="NumberOfLossesTypeId")> _
        Private m_NumberOfLossesTypeId As Integer
        Public Property NumberOfLossesTypeId() As Integer
            Get
                Return Me.m_NumberOfLossesTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_NumberOfLossesTypeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Both columns are required: a missing column throws ArgumentException and a DBNull value
        ''' throws InvalidCastException from CInt. The reads run in order, so if
        ''' numberoflossestype_id fails, NumberOfLossesId has already been set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            NumberOfLossesId = CInt(dr("numberoflosses_id"))
            NumberOfLossesTypeId = CInt(dr("numberoflossestype_id"))
        End Sub
    End Class
End Namespace
