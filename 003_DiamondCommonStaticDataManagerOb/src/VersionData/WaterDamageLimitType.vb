' Represents a water damage limit type row as a version object with two integer keys: its own id
' and a coverage code id. Both come from the row in LoadObjectSpecificFromDataRow and are
' serialized under their property names.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WaterDamageLimitType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WaterDamageLimitTypeId")> Private m_WaterDamageLimitTypeId As Integer
	<DataMemberAttribute(name:="CoverageCodeId")> Private m_CoverageCodeId as Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' Both ids remain 0 until they are assigned or loaded.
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
    ''' Loads waterdamagelimittype_id before coveragecode_id. A DBNull or missing coverage code
    ''' column therefore throws after the first id is already stored, and the object is left partly
    ''' loaded.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WaterDamageLimitTypeId = CInt(dr("waterdamagelimittype_id"))
		CoverageCodeId = CInt(dr("coveragecode_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the waterdamagelimittype_id
    ''' </summary>
    Public Property WaterDamageLimitTypeId() As Integer
        Get
            Return m_WaterDamageLimitTypeId
        End Get
        Set(ByVal value As Integer)
            m_WaterDamageLimitTypeId = value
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
