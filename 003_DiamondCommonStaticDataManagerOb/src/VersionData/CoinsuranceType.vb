' Represents one coinsurance type row as a serializable version object with its id and a coverage
' code id. The DataRow constructors defer to GenericVersionObject. The load override reads the id
' and, when the source table has the column, the coverage code.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class CoinsuranceType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="CoinsuranceTypeId")> _
        Private m_CoinsuranceTypeId As Integer
        <DataMember(Name:="CoverageCodeId")> _
        Private m_CoverageCodeId As Integer

#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CoinsuranceTypeId = dr("coinsurancetype_id")
            ' Checking the table's columns first lets rows from tables without coveragecode_id
            ' load with CoverageCodeId 0, instead of the indexer throwing ArgumentException. A
            ' DBNull in a column that is present still throws InvalidCastException.
            If dr.Table.Columns.Contains("coveragecode_id") Then
                CoverageCodeId = dr("coveragecode_id")
            Else
                ' Sets the value to 0 explicitly rather than keeping any value set earlier.
                CoverageCodeId = 0
            End If
        End Sub

        ''' <summary>
        ''' Value of the CoinsuranceTypeId
        ''' </summary>
        Public Property CoinsuranceTypeId() As Integer
            Get
                Return m_CoinsuranceTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CoinsuranceTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the CoverageCodeId
        ''' </summary>
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal Value As Integer)
                m_CoverageCodeId = Value
            End Set
        End Property

    End Class
End Namespace
