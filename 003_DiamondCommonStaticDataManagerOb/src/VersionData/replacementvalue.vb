' Represents one lookup row as a GenericVersionObject carrying an integer id, serialized as
' "ReplacementValueId".
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReplacementValue
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ReplacementValueId")> _
        Private m_ReplacementValueId As Integer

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
        ''' Despite the class name, only an id is read here, not an amount. The column must be
        ''' non-null and convertible to Integer.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ReplacementValueId = dr.Item("replacementvalue_id")
        End Sub

        Public Property ReplacementValueId() As Integer
            Get
                Return Me.m_ReplacementValueId
            End Get
            Set(ByVal value As Integer)
                Me.m_ReplacementValueId = value
            End Set
        End Property
    End Class
End Namespace
