' Represents one SR22 type lookup row as an object that can travel through both DataContract and
' [Serializable] serialization. Each data constructor hands its row to GenericVersionObject, and
' the override below copies sr22type_id into SR22TypeId.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SR22Type
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull in sr22type_id makes CInt throw an InvalidCastException.
            SR22TypeId = CInt(dr("sr22type_id"))
        End Sub

        <DataMember(Name:="SR22TypeId")> Private m_SR22TypeId As Integer
        Public Property SR22TypeId() As Integer
            Get
                Return m_SR22TypeId
            End Get
            Set(ByVal value As Integer)
                m_SR22TypeId = value
            End Set
        End Property
    End Class
End Namespace
