' Turns one row into an AdditionalInsuredType object that can be serialized and carries its own id
' and a coverage code id. The DataRow and DataRowView constructors pass the row to
' GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AdditionalInsuredType
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AdditionalInsuredTypeId")> Private m_AdditionalInsuredTypeId As Integer
        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer
#End Region

#Region "Construtors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Both columns are required and converted implicitly to Integer. A missing column throws
        ''' ArgumentException and a DBNull value throws InvalidCastException. A failure on
        ''' coveragecode_id leaves AdditionalInsuredTypeId already set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            AdditionalInsuredTypeId = dr("additionalinsuredtype_id")
            CoverageCodeId = dr("coveragecode_id")
        End Sub

        Public Property AdditionalInsuredTypeId() As Integer
            Get
                Return m_AdditionalInsuredTypeId
            End Get
            Set(ByVal value As Integer)
                m_AdditionalInsuredTypeId = value
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property
    End Class
End Namespace
