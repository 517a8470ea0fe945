' Represents a lookup row as a serializable GenericVersionObject with one added integer id, loaded
' from a DataRow or DataRowView via the base.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ResidenceInfoDetailType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ResidenceInfoDetailTypeId")> _
        Private m_ResidenceInfoDetailTypeId As Integer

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
        ''' The id column is read with an implicit conversion to Integer, so it must exist on the
        ''' row and hold a non-null numeric value.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ResidenceInfoDetailTypeId = dr.Item("residenceinfodetailtype_id")
        End Sub

        Public Property ResidenceInfoDetailTypeId() As Integer
            Get
                Return Me.m_ResidenceInfoDetailTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ResidenceInfoDetailTypeId = value
            End Set
        End Property
    End Class
End Namespace
