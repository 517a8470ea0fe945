' Describes an elevation grade type as a serializable versioned object carrying one integer id
' taken from the elevationgradetype_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ElevationGradeType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The id keeps the Integer default 0 until a row is loaded or the property is set, as the
        ''' parameterless constructor assigns nothing.
        ''' </summary>
        <DataMember(Name:="ElevationGradeTypeId")> _
        Private m_ElevationGradeTypeId As Integer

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
        ''' A value such as 2.5 in the column is rounded to even by CType, giving 2, and a DBNull
        ''' throws rather than yielding 0.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ElevationGradeTypeId = CType(dr("elevationgradetype_id"), Integer)
        End Sub

        Public Property ElevationGradeTypeId() As Integer
            Get
                Return m_ElevationGradeTypeId
            End Get
            Set(ByVal value As Integer)
                m_ElevationGradeTypeId = value
            End Set
        End Property

    End Class

End Namespace
