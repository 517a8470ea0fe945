' Turns a lookup row into a serializable GenericVersionObject with one extra integer id, filled
' through the base row constructors.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReportAgencyType
        Inherits GenericVersionObject

        <DataMemberAttribute([Name]:="ReportAgencyTypeId")> _
        Private m_ReportAgencyTypeId As Integer

        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A missing "reportagencytype_id" column raises ArgumentException, and DBNull fails the
        ''' implicit Integer conversion.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.ReportAgencyTypeId = dr.Item("reportagencytype_id")
        End Sub

        Public Property ReportAgencyTypeId() As Integer
            Get
                Return Me.m_ReportAgencyTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ReportAgencyTypeId = value
            End Set
        End Property
    End Class
End Namespace
