' Wraps a student miles row as a serializable object; only studentmiles_id is read here, and
' everything else about construction rests with GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class StudentMiles
        Inherits GenericVersionObject

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Accepts a DataRowView and hands it to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A row holding 2 sets StudentMilesId to 2; CInt rounds fractional values to the
            ' nearest even integer.
            StudentMilesId = CInt(dr("studentmiles_id"))
        End Sub

        <DataMember(Name:="StudentMilesId")> Private m_StudentMilesId As Integer
        Public Property StudentMilesId() As Integer
            Get
                Return m_StudentMilesId
            End Get
            Set(ByVal value As Integer)
                m_StudentMilesId = value
            End Set
        End Property
    End Class
End Namespace
