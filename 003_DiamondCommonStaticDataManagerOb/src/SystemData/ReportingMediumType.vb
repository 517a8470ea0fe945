' Lookup entry for a reporting medium type whose id is typed as the
' PayrollDeduction.ReportingMediumType enumeration rather than a plain integer; the override reads
' reportingmediumtype_id and casts it to that enumeration.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReportingMediumType
        Inherits GenericDescriptionSystemObject

#Region " Member Variables "

        <DataMember(Name:="ReportingMediumTypeId")> Private m_ReportingMediumTypeId As Global.Diamond.Common.Enums.PayrollDeduction.ReportingMediumType

#End Region

#Region " Public Methods "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region " Private Methods & Functions "

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' The value goes through CInt first and is then cast to the enumeration. The cast does
            ' not check that the number is a defined member, so an integer with no matching name
            ' is stored as is and compares unequal to every named member.
            ReportingMediumTypeId = CType(CInt(dr.Item("reportingmediumtype_id")), Global.Diamond.Common.Enums.PayrollDeduction.ReportingMediumType)
        End Sub

#End Region

#Region " Public Properties "

        Public Property ReportingMediumTypeId() As Global.Diamond.Common.Enums.PayrollDeduction.ReportingMediumType
            Get
                Return m_ReportingMediumTypeId
            End Get
            Set(ByVal Value As Global.Diamond.Common.Enums.PayrollDeduction.ReportingMediumType)
                m_ReportingMediumTypeId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
