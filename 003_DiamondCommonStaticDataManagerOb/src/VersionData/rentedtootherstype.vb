' Wraps a lookup row in a serializable GenericVersionObject with one added integer id, read by the
' override below.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RentedToOthersType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RentedToOthersTypeId")> _
        Private m_RentedToOthersTypeId As Integer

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
        ''' Reads only "rentedtootherstype_id"; a DBNull value throws InvalidCastException on the
        ''' implicit conversion.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RentedToOthersTypeId = dr.Item("rentedtootherstype_id")
        End Sub

        Public Property RentedToOthersTypeId() As Integer
            Get
                Return Me.m_RentedToOthersTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RentedToOthersTypeId = value
            End Set
        End Property
    End Class
End Namespace
