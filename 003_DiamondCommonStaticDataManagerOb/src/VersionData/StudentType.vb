' Represents one student type row; the data constructors pass their argument to
' GenericVersionObject and the override reads studenttype_id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class StudentType
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' DBNull or a non-numeric string in studenttype_id makes CInt throw
            ' InvalidCastException.
            StudentTypeId = CInt(dr("studenttype_id"))
        End Sub

        ''' <summary>
        ''' Stays 0 on an instance built with the parameterless constructor.
        ''' </summary>
        <DataMember(Name:="StudentTypeId")> Private m_StudentTypeId As Integer
        Public Property StudentTypeId() As Integer
            Get
                Return m_StudentTypeId
            End Get
            Set(ByVal value As Integer)
                m_StudentTypeId = value
            End Set
        End Property
    End Class
End Namespace
