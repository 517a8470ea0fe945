' Turns a row's adverseunderwritingcode_id into an AdverseUnderwritingCode object that can be
' serialized. The DataRow and DataRowView constructors pass the row to GenericVersionObject first.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.vendor.example/common/objects/1.0")> _
    Public Class AdverseUnderwritingCode
        Inherits GenericVersionObject

#Region "Private Variables"
        <DataMember(Name:="AdverseUnderwritingCodeId")> Private m_AdverseUnderwritingCodeId As Integer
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

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The value is converted implicitly, so adverseunderwritingcode_id must exist and be
            ' non-null or the load throws.
            AdverseUnderwritingCodeId = dr("adverseunderwritingcode_id")
        End Sub

        Public Property AdverseUnderwritingCodeId() As Integer
            Get
                Return m_AdverseUnderwritingCodeId
            End Get
            Set(ByVal value As Integer)
                m_AdverseUnderwritingCodeId = value
            End Set
        End Property
    End Class
End Namespace
