' Wraps a sex category row, adding only the integer SexCategoryId from the sexcategory_id column
' to the base description object; Sex reads its category id from a column of the same name.
Imports System.Runtime.Serialization

Namespace SystemData

<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class SexCategory
    Inherits GenericDescriptionSystemObject

    <DataMember(name:="SexCategoryId")> Private m_SexCategoryId As Integer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(drv As DataRowView)
        MyBase.New(drv.Row)
    End Sub

    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub

    ''' <summary>
    ''' CInt throws InvalidCastException when the column is DBNull.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        SexCategoryId = CInt(dr("sexcategory_id"))
    End Sub

    Public Property SexCategoryId() As Integer
        Get
            Return m_SexCategoryId
        End Get
        Set(ByVal Value As Integer)
            m_SexCategoryId = Value
        End Set
    End Property
End Class
End Namespace
