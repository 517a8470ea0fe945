' Holds a lookup entry with two integers beyond GenericVersionObject: its own id and a
' CoverageCodeId, both loaded from the same row and serialized as separate data members.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RatingType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="RatingTypeId")> _
        Private m_RatingTypeId As Integer

        ''' <summary>
        ''' Kept in its own field so the coverage code travels with the rating type when serialized.
        ''' </summary>
        <DataMemberAttribute([Name]:="CoverageCodeId")> _
        Private m_CoverageCodeId As Integer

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
        ''' Reads the two columns in order; if "coveragecode_id" is DBNull, the conversion throws
        ''' after RatingTypeId has already been assigned.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RatingTypeId = dr.Item("ratingtype_id")
            Me.CoverageCodeId = dr.Item("coveragecode_id")
        End Sub

        Public Property RatingTypeId() As Integer
            Get
                Return Me.m_RatingTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_RatingTypeId = value
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return Me.m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                Me.m_CoverageCodeId = value
            End Set
        End Property
    End Class
End Namespace
