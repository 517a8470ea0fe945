' Describes one tier adjustment type tied to a company-state-LOB id, with separate effective and
' expiration dates for new business and for renewals, plus an optional code. The override first
' checks whether the row's table has an acord_code column, so one loader serves tables with and
' without it, then reads the id, the link id and four dates. All backing fields are data members,
' so every loaded value survives serialization.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TierAdjustmentType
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
            ' Columns.Contains guards against tables that lack the column, since indexing a
            ' missing column throws ArgumentException; an absent column and a DBNull value both
            ' end up as an empty string.
            If dr.Table.Columns.Contains("acord_code") Then
                Me.AcordCode = dr("acord_code").ToString()
            Else
                Me.AcordCode = String.Empty
            End If
            ' CInt throws InvalidCastException on DBNull and OverflowException on a value outside
            ' Integer range.
            Me.TierAdjustmentTypeId = CInt(dr("tieradjustmenttype_id"))
            Me.CompanyStateLobId = CInt(dr("companystatelob_id"))
            ' Convert.ToDateTime throws InvalidCastException on DBNull and parses string values
            ' with the current culture, so all four date columns must hold valid dates.
            Me.NewEffectiveDate = Convert.ToDateTime(dr("new_effective_date"))
            Me.NewExpirationDate = Convert.ToDateTime(dr("new_expiration_date"))
            ' Nothing checks that an effective date comes before its expiration date; both pairs
            ' are taken as stored.
            Me.RenewalEffectiveDate = Convert.ToDateTime(dr("ren_effective_date"))
            Me.RenewalExpirationDate = Convert.ToDateTime(dr("ren_expiration_date"))
        End Sub

        <DataMember(Name:="TierAdjustmentTypeId")> Private m_TierAdjustmentTypeId As Integer
        Public Property TierAdjustmentTypeId() As Integer
            Get
                Return m_TierAdjustmentTypeId
            End Get
            Set(ByVal value As Integer)
                m_TierAdjustmentTypeId = value
            End Set
        End Property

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

        ''' <summary>
        ''' After LoadObjectSpecificFromDataRow runs this is never Nothing, because both branches of
        ''' the column check assign a string.
        ''' </summary>
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String
        ''' <summary>
        ''' Acord code for the Policy Tier Adjustment
        ''' Note: Not populated in the Static Data Manager,
        ''' but loaded from CompanyConfigDatamanager
        ''' </summary>
        Public Property AcordCode() As String
            Get
                Return m_AcordCode
            End Get
            Set(ByVal value As String)
                m_AcordCode = value
            End Set
        End Property
    End Class

End Namespace
