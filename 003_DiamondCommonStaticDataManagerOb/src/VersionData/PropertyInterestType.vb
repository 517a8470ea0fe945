' Wraps one row of lookup data in a serializable object that adds a single integer id to what
' GenericVersionObject already holds. The DataRow and DataRowView constructors hand the row to the
' base, and the override below fills in the id.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PropertyInterestType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="PropertyInterestTypeId")> _
        Private m_PropertyInterestTypeId As Integer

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
        ''' The "propertyinteresttype_id" column must be present, or DataRow.Item throws
        ''' ArgumentException. A DBNull in it fails the implicit conversion to Integer with
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.PropertyInterestTypeId = dr.Item("propertyinteresttype_id")
        End Sub

        Public Property PropertyInterestTypeId() As Integer
            Get
                Return Me.m_PropertyInterestTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_PropertyInterestTypeId = value
            End Set
        End Property
    End Class
End Namespace
