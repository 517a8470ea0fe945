' Wraps a description-style lookup row with one extra integer id, manuscriptendorsementtype_id,
' which the load override reads after the base constructor receives the row.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ManuscriptEndorsementType
        Inherits GenericDescriptionSystemObject

        <DataMemberAttribute(Name:="ManuscriptEndorsementTypeId")> _
        Private m_ManuscriptEndorsementTypeId As Integer

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' drv.Row is dereferenced before the base runs, so a Nothing view throws
        ''' NullReferenceException here.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Throws InvalidCastException if the id column is DBNull, and ArgumentException if the
            ' row has no such column.
            ManuscriptEndorsementTypeId = CType(dr("manuscriptendorsementtype_id"), Integer)
        End Sub

#Region " Property Definitions "

        Public Property ManuscriptEndorsementTypeId() As Integer
            Get
                Return m_ManuscriptEndorsementTypeId
            End Get
            Set(ByVal value As Integer)
                m_ManuscriptEndorsementTypeId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
