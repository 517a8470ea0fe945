' Represents one commercial type row as a serializable version object whose only own value is its
' id. The id is copied from commercialtype_id when the object is built from a DataRow or
' DataRowView through GenericVersionObject.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class CommercialType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="CommercialTypeId")> _
        Private m_CommercialTypeId As Integer
#End Region

        ''' <summary>
        ''' Leaves CommercialTypeId at 0.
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
            ' The implicit conversion to Integer throws InvalidCastException on DBNull, and a
            ' missing column throws ArgumentException.
            CommercialTypeId = dr("commercialtype_id")
        End Sub

        ''' <summary>
        ''' Value of the CommercialTypeId
        ''' </summary>
        Public Property CommercialTypeId() As Integer
            Get
                Return m_CommercialTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CommercialTypeId = Value
            End Set
        End Property
    End Class
End Namespace
