' Holds one VMMType lookup row as a serializable version object. The base class loads the shared
' columns, and this class adds one integer id read from the vmmtype_id column and serialized as
' VMMTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class VMMType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="VMMTypeId")> Private m_VMMTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' With this constructor the id stays at the Integer default of 0 until it is assigned.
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
    ''' CInt needs a non-null vmmtype_id. A DBNull value throws here instead of leaving the id at 0.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        VMMTypeId = CInt(dr("vmmtype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the vmmtype_id
    ''' </summary>
    Public Property VMMTypeId() As Integer
        Get
            Return m_VMMTypeId
        End Get
        Set(ByVal value As Integer)
            m_VMMTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
