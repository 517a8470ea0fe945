' Represents a waiting period type row as a version object that holds its own integer id and a
' coverage code id. Both values come from the row in LoadObjectSpecificFromDataRow and are
' serialized under their property names.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WaitingPeriodType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WaitingPeriodTypeId")> Private m_WaitingPeriodTypeId As Integer
    <DataMemberAttribute(name:="CoverageCodeId")> Private m_CoverageCodeId as Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' Both ids stay 0 until they are set or loaded.
    ''' </summary>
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

#Region " Properties "

    ''' <summary>
    ''' Sets WaitingPeriodTypeId before CoverageCodeId. If coveragecode_id is DBNull or missing, the
    ''' exception comes after the first id is already assigned, so the object is left partly loaded.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WaitingPeriodTypeId = CInt(dr("waitingperiodtype_id"))
        coverageCodeId = cint(dr("coveragecode_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the waitingperiodtype_id
    ''' </summary>
    Public Property WaitingPeriodTypeId() As Integer
        Get
            Return m_WaitingPeriodTypeId
        End Get
        Set(ByVal value As Integer)
            m_WaitingPeriodTypeId = value
        End Set
    End Property

    '''<summary>
    ''' Gets or sets the CoverageCodeId
    ''' </summary>
    Public Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal value As Integer)
            m_CoverageCodeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
