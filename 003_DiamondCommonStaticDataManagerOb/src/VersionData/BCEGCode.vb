' Carries a BCEG code id as version data, adding that single integer to the common fields from
' GenericVersionObject. It is exposed through a plain property, which serializers bypass in favor
' of the field.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BCEGCode
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BCEGCodeId")>
    Private m_BCEGCodeId As Integer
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

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' Reads bcegcode_id; a DBNull value or a missing column throws here, and no default is
        ' applied.
        BCEGCodeId = CType(dr("bcegcode_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BCEGCodeId() As Integer
        Get
            Return m_BCEGCodeId
        End Get
        Set(ByVal Value As Integer)
            m_BCEGCodeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
