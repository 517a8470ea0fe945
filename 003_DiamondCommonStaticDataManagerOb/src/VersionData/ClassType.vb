' Represents one class type row as a serializable version object whose only own value is its id.
' The id is filled from the classtype_id column when the object is built from a DataRow or
' DataRowView through GenericVersionObject.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class ClassType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="ClassTypeId")> _
        Private m_ClassTypeId As Integer
#End Region

        ''' <summary>
        ''' Leaves ClassTypeId at 0.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull id throws InvalidCastException through the implicit conversion to Integer.
            ClassTypeId = dr("classtype_id")
        End Sub

        ''' <summary>
        ''' Value of the ClassTypeId
        ''' </summary>
        Public Property ClassTypeId() As Integer
            Get
                Return m_ClassTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ClassTypeId = Value
            End Set
        End Property
    End Class
End Namespace
