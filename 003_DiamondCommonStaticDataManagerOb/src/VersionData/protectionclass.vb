' Builds a lookup object on ACORDGenericVersionObject rather than GenericVersionObject, so it
' carries whatever that base adds, plus one integer id. Each constructor defers to the matching
' base constructor.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ProtectionClass
        Inherits ACORDGenericVersionObject

        <DataMemberAttribute([Name]:="ProtectionClassId")> _
        Private m_ProtectionClassId As Integer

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
        ''' The Object returned by dr.Item is implicitly converted to Integer, so a DBNull value or
        ''' a missing column makes the load throw instead of leaving 0.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ProtectionClassId = dr.Item("protectionclass_id")
        End Sub

        Public Property ProtectionClassId() As Integer
            Get
                Return Me.m_ProtectionClassId
            End Get
            Set(ByVal value As Integer)
                Me.m_ProtectionClassId = value
            End Set
        End Property
    End Class
End Namespace
