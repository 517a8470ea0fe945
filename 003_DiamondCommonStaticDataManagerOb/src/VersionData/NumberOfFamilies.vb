' Holds a single NumberOfFamiliesId in a data contract object; the constructors hand a DataRow or
' DataRowView to GenericVersionObject and the override below reads the id column.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    <Serializable()> _
    Public Class NumberOfFamilies
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#Region " Public Properties "
        <DataMember(Name:="NumberOfFamiliesId")> _
        Private m_NumberOfFamiliesId As Integer
        Public Property NumberOfFamiliesId() As Integer
            Get
                Return Me.m_NumberOfFamiliesId
            End Get
            Set(ByVal Value As Integer)
                Me.m_NumberOfFamiliesId = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Requires a non-null numberoffamilies_id column: CInt throws InvalidCastException on
        ''' DBNull, and the indexer throws ArgumentException when the column is missing.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            NumberOfFamiliesId = CInt(dr("numberoffamilies_id"))
        End Sub
    End Class
End Namespace
