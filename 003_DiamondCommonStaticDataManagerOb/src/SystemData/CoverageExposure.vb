' Reference-data type holding a coverage exposure id alongside the inherited description, loaded
' from a DataRow or DataRowView through the base constructors.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class CoverageExposure
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"
        <DataMember(Name:="CoverageExposureId")>
        Private m_CoverageExposureId As Integer
#End Region

#Region "Public Properties"
        Public Property CoverageExposureId() As Integer
            Get
                Return m_CoverageExposureId
            End Get
            Set(ByVal value As Integer)
                m_CoverageExposureId = value
            End Set
        End Property
#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Passes the DataRowView itself, so this path relies on a DataRowView constructor in the
        ''' base class, whereas the other types here pass drv.Row.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' A null coverageexposure_id raises an InvalidCastException on the implicit Integer
        ''' conversion.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            CoverageExposureId = dr("coverageexposure_id")
        End Sub
    End Class
End Namespace
