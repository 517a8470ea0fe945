' Turns a row's asltype_id into an ASLType object that can be serialized and whose only own state
' is that id. The row constructors pass the row to GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class ASLType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="ASLTypeId")> Private m_ASLTypeId As Integer
#End Region

#Region "Construtors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The value is converted implicitly, so asltype_id must exist and be non-null or this
            ' throws.
            ASLTypeId = dr("asltype_id")
        End Sub

        Public Property ASLTypeId() As Integer
            Get
                Return m_ASLTypeId
            End Get
            Set(ByVal value As Integer)
                m_ASLTypeId = value
            End Set
        End Property
    End Class
End Namespace
