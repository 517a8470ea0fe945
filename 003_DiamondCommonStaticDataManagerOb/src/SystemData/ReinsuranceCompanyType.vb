' Lookup entry for a reinsurance company type that adds a single integer id to
' GenericDescriptionSystemObject; the row constructors forward to the base, and the override reads
' that id from the reinsurancecompanytype_id column.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReinsuranceCompanyType
        Inherits GenericDescriptionSystemObject

#Region " Member Variables "

        <DataMember(Name:="ReinsuranceCompanyTypeId")> Private m_ReinsuranceCompanyTypeId As Integer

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

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' dr(name) is the DataRow's default Item property, the same lookup other types write
            ' as dr.Item(name); CInt throws InvalidCastException on a DBNull id.
            ReinsuranceCompanyTypeId = CInt(dr("reinsurancecompanytype_id"))
        End Sub

#End Region

#Region " Public Properties "

        Public Property ReinsuranceCompanyTypeId() As Integer
            Get
                Return m_ReinsuranceCompanyTypeId
            End Get
            Set(ByVal Value As Integer)
                m_ReinsuranceCompanyTypeId = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
