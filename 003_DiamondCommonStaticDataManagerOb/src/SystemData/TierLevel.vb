' Represents one tier level for a company-state-LOB id, with its own effective and expiration
' dates for new business and for renewals. The row constructors pass the DataRow to the
' table-order description base, and the override copies the id, the link id and four dates into
' the properties. Unlike TierAdjustmentType it reads no optional column, so every column it names
' must exist in the table.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TierLevel
        Inherits GenericTableOrderDescriptionSystemObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' CType to Integer throws InvalidCastException on DBNull, so a row without
            ' tierlevel_id or companystatelob_id cannot be loaded.
            TierLevelId = CType(dr("tierlevel_id"), Integer)
            CompanyStateLobId = CType(dr("companystatelob_id"), Integer)
            ' Each date goes through Convert.ToDateTime: a DateTime value is taken as is, a string
            ' is parsed with the current culture, and DBNull throws InvalidCastException.
            NewEffectiveDate = Convert.ToDateTime(dr("new_effective_date"))
            NewExpirationDate = Convert.ToDateTime(dr("new_expiration_date"))
            ' The new and renewal date pairs are independent; nothing here orders or validates
            ' them against each other.
            RenewalEffectiveDate = Convert.ToDateTime(dr("ren_effective_date"))
            RenewalExpirationDate = Convert.ToDateTime(dr("ren_expiration_date"))

        End Sub

        <DataMember(Name:="TierLevelId")> Private m_TierLevelId As Integer
        Public Property TierLevelId() As Integer
            Get
                Return m_TierLevelId
            End Get
            Set(ByVal value As Integer)
                m_TierLevelId = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same column name as TierAdjustmentType, so tier levels and tier adjustment
        ''' types for one company-state-LOB carry the same value here.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        <DataMember(Name:="NewEffectiveDate")> Private m_NewEffectiveDate As DateTime
        Public Property NewEffectiveDate() As DateTime
            Get
                Return m_NewEffectiveDate
            End Get
            Set(ByVal value As DateTime)
                m_NewEffectiveDate = value
            End Set
        End Property

        <DataMember(Name:="NewExpirationDate")> Private m_NewExpirationDate As DateTime
        Public Property NewExpirationDate() As DateTime
            Get
                Return m_NewExpirationDate
            End Get
            Set(ByVal value As DateTime)
                m_NewExpirationDate = value
            End Set
        End Property
        <DataMember(Name:="RenewalEffectiveDate")> Private m_RenewalEffectiveDate As DateTime
        Public Property RenewalEffectiveDate() As DateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal value As DateTime)
                m_RenewalEffectiveDate = value
            End Set
        End Property

        <DataMember(Name:="RenewalExpirationDate")> Private m_RenewalExpirationDate As DateTime
        Public Property RenewalExpirationDate() As DateTime
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(ByVal value As DateTime)
                m_RenewalExpirationDate = value
            End Set
        End Property

    End Class

End Namespace
