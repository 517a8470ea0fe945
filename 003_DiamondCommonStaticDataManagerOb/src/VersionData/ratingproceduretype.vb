' Turns a lookup row into a GenericVersionObject carrying an extra integer id, filled through the
' base row constructors and the override below.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RatingProcedureType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RatingProcedureTypeId")> _
        Private m_RatingProcedureTypeId As Integer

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
        ''' The only type-specific column read is "ratingproceduretype_id". DBNull there throws, and
        ''' a missing column raises ArgumentException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RatingProcedureTypeId = dr.Item("ratingproceduretype_id")
        End Sub

        Public Property RatingProcedureTypeId() As Integer
            Get
                Return Me.m_RatingProcedureTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RatingProcedureTypeId = value
            End Set
        End Property
    End Class
End Namespace
