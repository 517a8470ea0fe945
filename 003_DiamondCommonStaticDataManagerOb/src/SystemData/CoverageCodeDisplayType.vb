' Reference-data type pairing a coverage code display type id with the description kept by
' GenericDescriptionSystemObject. The row-based constructors give the base a DataRow, and the
' override fills in the id.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class CoverageCodeDisplayType
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"
        <DataMember(Name:="CoverageCodeDisplayTypeId")>
        Private m_CoverageCodeDisplayTypeId As Integer

#End Region

#Region "Public Properties"
        Public Property CoverageCodeDisplayTypeId() As Integer
            Get
                Return m_CoverageCodeDisplayTypeId
            End Get
            Set(ByVal value As Integer)
                m_CoverageCodeDisplayTypeId = value
            End Set
        End Property
#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Reads only the id. A null coveragecodedisplaytype_id fails the implicit Integer
        ''' conversion, and so does a non-numeric value.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            CoverageCodeDisplayTypeId = dr("coveragecodedisplaytype_id")
        End Sub
    End Class
End Namespace
