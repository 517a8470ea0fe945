' Turns a row's accreditedbuildertype_id into an AccreditedBuilderType object that can be
' serialized. The DataRow and DataRowView constructors pass the row to GenericVersionObject first.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AccreditedBuilderType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AccreditedBuilderTypeId")> Private m_AccreditedBuilderTypeId As Integer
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
            ' The value is converted implicitly, so the column must exist and hold a non-null
            ' numeric value or the load throws.
            AccreditedBuilderTypeId = dr("accreditedbuildertype_id")
        End Sub

        Public Property AccreditedBuilderTypeId() As Integer
            Get
                Return m_AccreditedBuilderTypeId
            End Get
            Set(ByVal value As Integer)
                m_AccreditedBuilderTypeId = value
            End Set
        End Property
    End Class
End Namespace
