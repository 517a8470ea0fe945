' Holds a farmed-by type as a serializable versioned object whose only own value is an integer id
' read from the farmedbytype_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FarmedByType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Serialized under FarmedByTypeId; the id stays 0 until it is loaded or set.
        ''' </summary>
        <DataMember(Name:="FarmedByTypeId")> _
        Private m_FarmedByTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The farmedbytype_id column is required; a string "3" converts to 3, and a DBNull throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            FarmedByTypeId = CType(dr("farmedbytype_id"), Integer)
        End Sub

        Public Property FarmedByTypeId() As Integer
            Get
                Return m_FarmedByTypeId
            End Get
            Set(ByVal value As Integer)
                m_FarmedByTypeId = value
            End Set
        End Property


    End Class

End Namespace
