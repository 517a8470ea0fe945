' Holds a single MotorUseTypeId in a data contract object; the constructors pass a DataRow or
' DataRowView to GenericVersionObject and the override reads the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class MotorUseType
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
        <DataMember(Name:="MotorUseTypeId")> _
        Private m_MotorUseTypeId As Integer
        Public Property MotorUseTypeId() As Integer
            Get
                Return Me.m_MotorUseTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_MotorUseTypeId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Requires a non-null motorusetype_id column: CInt fails with InvalidCastException on
        ''' DBNull, and the indexer fails with ArgumentException when the column is absent.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            MotorUseTypeId = CInt(dr("motorusetype_id"))
        End Sub
    End Class
End Namespace
