' Carries one snowball error row as a serializable object, its only own member being the integer
' read from snowballerror_id; all other construction is left to GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SnowballError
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
            ' Overrides the base hook for class-specific columns; it reads no other column, so any
            ' additional columns in the row are ignored here.
            SnowballErrorId = CInt(dr("snowballerror_id"))
        End Sub

        <DataMember(Name:="SnowballErrorId")> Private m_SnowballErrorId As Integer
        Public Property SnowballErrorId() As Integer
            Get
                Return m_SnowballErrorId
            End Get
            Set(ByVal value As Integer)
                m_SnowballErrorId = value
            End Set
        End Property
    End Class
End Namespace
