' Represents one lookup row as a GenericVersionObject plus its own integer id, which is serialized
' under the contract member name "PropertyInspectionVendorId". Shared fields come from the base
' constructors; only the id is read here.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PropertyInspectionVendor
        Inherits GenericVersionObject

        ''' <summary>
        ''' DataContractSerializer writes this private field under the given name, so renaming the
        ''' field alone does not change the wire format.
        ''' </summary>
        <DataMemberAttribute([Name]:="PropertyInspectionVendorId")> _
        Private m_PropertyInspectionVendorId As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.PropertyInspectionVendorId = dr.Item("propertyinspectionvendor_id")
        End Sub

        Public Property PropertyInspectionVendorId() As Integer
            Get
                Return Me.m_PropertyInspectionVendorId
            End Get
            Set(ByVal value As Integer)
                Me.m_PropertyInspectionVendorId = value
            End Set
        End Property
    End Class
End Namespace
