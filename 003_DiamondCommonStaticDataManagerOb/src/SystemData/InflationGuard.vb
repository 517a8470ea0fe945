' Holds one inflation-guard factor for a renewal period and a company/state/LOB id. It derives
' from GenericSystemObject rather than the description base used by its neighbours, so it defines
' no description here. The constructors pass the row to the base class, and the override reads two
' dates, the factor and the id, in that order.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports System.Data.SqlClient
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InflationGuard
        Inherits GenericSystemObject

        ''' <summary>
        ''' The two renewal dates are stored exactly as read, and this class does not enforce that
        ''' one comes before the other.
        ''' </summary>
        <DataMember(Name:="RenewalEffectiveDate")> _
        Private m_RenewalEffectiveDate As Date

        <DataMember(Name:="RenewalExpirationDate")> _
        Private m_RenewalExpirationDate As Date

        <DataMember(Name:="InflationGuardFactor")> _
        Private m_InflationGuardFactor As Double

        <DataMember(Name:="CompanyStateLobId")> _
        Private m_CompanyStateLobId As Integer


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
            ' Convert.ToDateTime returns a DateTime column value unchanged and parses a string
            ' column with the current culture. It throws InvalidCastException on DBNull.
            RenewalEffectiveDate = Convert.ToDateTime(dr("ren_eff_date"))
            ' This is assigned after the effective date, so if this conversion fails,
            ' RenewalEffectiveDate has already been set on the partly loaded object.
            RenewalExpirationDate = Convert.ToDateTime(dr("ren_exp_date"))
            ' The implicit conversion to Double turns a decimal column value such as 1.035 into
            ' the nearest Double. Exact decimal comparisons on the factor may therefore not hold.
            InflationGuardFactor = dr("inflationguard_factor")
            ' A DBNull throws InvalidCastException here, as it does for the other columns.
            CompanyStateLobId = dr("companystatelob_id")
        End Sub

        Public Property RenewalEffectiveDate() As Date
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal Value As Date)
                m_RenewalEffectiveDate = Value
            End Set
        End Property

        Public Property RenewalExpirationDate() As Date
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(ByVal Value As Date)
                m_RenewalExpirationDate = Value
            End Set
        End Property

        Public Property InflationGuardFactor() As Double
            Get
                Return m_InflationGuardFactor
            End Get
            Set(ByVal Value As Double)
                m_InflationGuardFactor = Value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property


    End Class

End Namespace
