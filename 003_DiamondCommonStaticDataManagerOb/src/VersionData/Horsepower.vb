' Carries a horsepower id read from a data row and serializes it under its data-contract name; the
' other state and the row handling come from GenericVersionObject.
Imports System.Data
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Horsepower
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

        ''' <summary>
        ''' If horsepower_id holds DBNull, the implicit conversion throws InvalidCastException, so
        ''' such rows must be filtered out before loading.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            HorsepowerId = dr.Item("horsepower_id")
        End Sub

        <DataMember(Name:="HorsepowerId")> Private m_HorsepowerId As Int32
        Public Property HorsepowerId() As Int32
            Get
                Return m_HorsepowerId
            End Get
            Set(ByVal value As Int32)
                m_HorsepowerId = value
            End Set
        End Property

    End Class
End Namespace
