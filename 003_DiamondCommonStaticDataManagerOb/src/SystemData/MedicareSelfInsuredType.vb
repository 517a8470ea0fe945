' Represents one Medicare self-insured type lookup row with an integer id and an optional Code
' over the inherited description fields. The load override reads both after the base receives the
' row.
Imports System.Runtime.Serialization
Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MedicareSelfInsuredType
        Inherits GenericDescriptionSystemObject

        <DataMemberAttribute(Name:="MedicareSelfInsuredTypeId")> _
        Private m_MedicareSelfInsuredTypeId As Integer

#Region " Constructors "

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

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Read before Code, so a DBNull id throws before Code is touched.
            MedicareSelfInsuredTypeId = CType(dr("medicareselfinsuredtype_id"), Integer)
            ' Code is String.Empty both when the table lacks medicare_self_insured_code and when
            ' that column holds DBNull. Only an object built with the parameterless constructor
            ' leaves it Nothing.
            Code = If(dr.Table.Columns.Contains("medicare_self_insured_code"), Convert.ToString(dr("medicare_self_insured_code")), String.Empty)
        End Sub

#Region " Property Definitions "

        Public Property MedicareSelfInsuredTypeId() As Integer
            Get
                Return m_MedicareSelfInsuredTypeId
            End Get
            Set(ByVal value As Integer)
                m_MedicareSelfInsuredTypeId = value
            End Set
        End Property

        <DataMemberAttribute()> Public Property Code As String

#End Region
    End Class
End Namespace
