' Holds three integer ids read from one DataRow: the row's own id plus the ids from the
' manuscriptendorsementtype_id and coveragecode_id columns. Each id lives in a private field that
' data contract serialization writes directly under its DataMember name, and code reaches it
' through a plain public property. LoadObjectSpecificFromDataRow fills the three in a fixed order,
' and every constructor forwards unchanged to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ManuscriptEndorsementCoverageType
        Inherits GenericVersionObject

#Region "Member Variables"
        <DataMember(Name:="ManuscriptEndorsementCoverageTypeId")>
        Private m_ManuscriptEndorsementCoverageTypeId As Integer
        ''' <summary>
        ''' Deserializing a message that lacks this element or CoverageCodeId leaves the field at 0,
        ''' because constructors are not run.
        ''' </summary>
        <DataMember(Name:="ManuscriptEndorsementTypeId")>
        Private m_ManuscriptEndorsementTypeId As Integer
        <DataMember(Name:="CoverageCodeId")>
        Private m_CoverageCodeId As Integer
#End Region

#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region " Methods "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The assignments run top to bottom, so a DBNull coveragecode_id throws
            ' InvalidCastException after the first two ids are already stored, leaving the object
            ' partly loaded.
            ManuscriptEndorsementCoverageTypeId = CInt(dr("manuscriptendorsementcoveragetype_id"))
            ManuscriptEndorsementTypeId = CInt(dr("manuscriptendorsementtype_id"))
            CoverageCodeId = CInt(dr("coveragecode_id"))
        End Sub
#End Region

        Property ManuscriptEndorsementCoverageTypeId() As Integer
            Get
                Return m_ManuscriptEndorsementCoverageTypeId
            End Get
            Set(ByVal value As Integer)
                m_ManuscriptEndorsementCoverageTypeId = value
            End Set
        End Property

        Property ManuscriptEndorsementTypeId() As Integer
            Get
                Return m_ManuscriptEndorsementTypeId
            End Get
            Set(ByVal value As Integer)
                m_ManuscriptEndorsementTypeId = value
            End Set
        End Property

        Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property

    End Class
End Namespace
