' Holds one lookup entry as a GenericVersionObject plus an integer id, built from a DataRow or
' DataRowView through the base constructors.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RentalFrequencyType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RentalFrequencyTypeId")> _
        Private m_RentalFrequencyTypeId As Integer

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
        ''' Implicitly converts "rentalfrequencytype_id" to Integer; a DBNull value or a missing
        ''' column throws instead of leaving the id at 0.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RentalFrequencyTypeId = dr.Item("rentalfrequencytype_id")
        End Sub

        Public Property RentalFrequencyTypeId() As Integer
            Get
                Return Me.m_RentalFrequencyTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RentalFrequencyTypeId = value
            End Set
        End Property
    End Class
End Namespace
