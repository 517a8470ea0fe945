' Holds one category type row in a serializable object: the base fields plus the integer id from
' categorytype_id.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData

    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
Public Class CategoryType
        Inherits GenericDescriptionSystemObject

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' The id must be a non-null value convertible to Integer, or loading throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CategoryTypeID = dr("categorytype_id")
        End Sub

        ''' <summary>
        ''' This field is serialized as CategoryTypeID, with an uppercase D matching the property
        ''' name.
        ''' </summary>
        <DataMember(Name:="CategoryTypeID")> _
        Private m_CategoryTypeID As Integer
        Public Property CategoryTypeID() As Integer
            Get
                Return m_CategoryTypeID
            End Get
            Set(ByVal Value As Integer)
                m_CategoryTypeID = Value
            End Set
        End Property
    End Class
End Namespace
