' Represents a single lookup row as a GenericVersionObject that also carries an integer id, filled
' through the base row constructors.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PurchaseType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="PurchaseTypeId")> _
        Private m_PurchaseTypeId As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The row value is converted implicitly to Integer; a non-numeric or DBNull value throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.PurchaseTypeId = dr.Item("purchasetype_id")
        End Sub

        Public Property PurchaseTypeId() As Integer
            Get
                Return Me.m_PurchaseTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_PurchaseTypeId = value
            End Set
        End Property
    End Class
End Namespace
