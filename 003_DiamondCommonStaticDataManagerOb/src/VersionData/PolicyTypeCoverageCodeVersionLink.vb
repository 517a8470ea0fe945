' Links a policy type to a coverage code version as one versioned row of six integers:
' CoverageCodeVersionId, CoverageCodeId, CoverageExposureId, CoverageCodeVersionGroupingId,
' PolicyTypeId and CovOrder. The DataRow and DataRowView constructors defer to
' GenericVersionObject, and the override copies each column into its property. Each setter only
' stores its value. All six fields are data-contract members, so a deserialized instance carries
' the same values without going back to a row.
Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyTypeCoverageCodeVersionLink
		Inherits GenericVersionObject

		<DataMember(Name:="CoverageCodeVersionId")> _
		Private m_CoverageCodeVersionId As Integer

		<DataMember(Name:="CoverageCodeId")> _
		Private m_CoverageCodeId As Integer

		<DataMember(Name:="CoverageExposureId")> _
		Private m_CoverageExposureId As Integer

		<DataMember(Name:="CoverageCodeVersionGroupingId")> _
		Private m_CoverageCodeVersionGroupingId As Integer

		<DataMember(Name:="PolicyTypeId")> _
		Private m_PolicyTypeId As Integer

		<DataMember(Name:="CovOrder")> _
		Private m_CovOrder As Integer

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' Assignment order has no effect because each setter just stores its value. Every
			' listed column has to exist in the row's table, or the DataRow indexer throws
			' ArgumentException.
			CoverageCodeVersionId = dr("coveragecodeversion_id")
			CoverageCodeId = dr("coveragecode_id")
			CoverageExposureId = dr("coverageexposure_id")
			CoverageCodeVersionGroupingId = dr("coveragecodeversiongrouping_id")
			' CovOrder is read as a plain Integer; a DBNull here, as in any of these columns,
			' throws InvalidCastException.
			CovOrder = dr("covorder")
            PolicyTypeId = dr("policytype_id")
		End Sub

        Public Property CoverageCodeVersionId() As Integer
            Get
                Return m_CoverageCodeVersionId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCodeVersionId = Value
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCodeId = Value
            End Set
        End Property

        Public Property CoverageExposureId() As Integer
            Get
                Return m_CoverageExposureId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageExposureId = Value
            End Set
        End Property

        Public Property CoverageCodeVersionGroupingId() As Integer
            Get
                Return m_CoverageCodeVersionGroupingId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCodeVersionGroupingId = Value
            End Set
        End Property

        Public Property PolicyTypeId() As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Holds whatever integer the covorder column carried; nothing in this class sorts or
        ''' compares by it.
        ''' </summary>
        Public Property CovOrder() As Integer
            Get
                Return m_CovOrder
            End Get
            Set(ByVal Value As Integer)
                m_CovOrder = Value
            End Set
        End Property
	End Class
End Namespace
