' Represents a violation conviction type row as a version object. It adds a single integer id to
' the base class's columns, loaded from violationconvictiontype_id and serialized as
' ViolationConvictionTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ViolationConvictionType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="ViolationConvictionTypeId")> Private m_ViolationConvictionTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' ViolationConvictionTypeId is 0 until it is set or loaded.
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
    ''' Reads through the property setter. A missing or null column throws here and leaves the id
    ''' unchanged.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        ViolationConvictionTypeId = CInt(dr("violationconvictiontype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the violationconvictiontype_id
    ''' </summary>
    Public Property ViolationConvictionTypeId() As Integer
        Get
            Return m_ViolationConvictionTypeId
        End Get
        Set(ByVal value As Integer)
            m_ViolationConvictionTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
