Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace SystemData
    ''' <summary>
    ''' Promo category configured for a CompanyStateLobId, with new and renewal date ranges. Every
    ''' DataField string matches the column the loader reads. Renaming a column therefore means
    ''' changing both the attribute and the loader.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "PolicyPromoConfig", "", New String() {"policypromoconfig_id"})> _
    Public Class PolicyPromoCategory
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Gets or sets the PolicyPromoCategoryId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PolicyPromoCategoryId"), DataField("policypromocategory_id")> _
        Private m_PolicyPromoCategoryId As Integer

        ''' <summary>
        ''' Gets or sets the PolicyPromoTypeId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PolicyPromoTypeId"), DataField("policypromotype_id")> _
        Private m_PolicyPromoTypeId As Integer

        ''' <summary>
        ''' Gets or sets the Dscr property value
        ''' </summary>
        ''' <value>A String</value>
        <DataMember(Name:="Dscr"), DataField("dscr")> _
        Private m_Dscr As String

        ''' <summary>
        ''' Gets or sets the PromoRate property value
        ''' </summary>
        ''' <value>An decimal</value>
        <DataMember(Name:="PromoRate"), DataField("promo_rate")> _
        Private m_PromoRate As Decimal

        ''' <summary>
        ''' Gets or sets the ReportingCode property value
        ''' </summary>
        ''' <value>A String</value>
        <DataMember(Name:="ReportingCode"), DataField("reporting_code")> _
        Private m_ReportingCode As String

        ''' <summary>
        ''' Gets or sets the AdditionalInfo property value
        ''' </summary>
        ''' <value>A String</value>
        <DataMember(Name:="AdditionalInfo"), DataField("additional_info")> _
        Private m_AdditionalInfo As String

        ''' <summary>
        ''' Gets or sets the CompanyStatelobId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="CompanyStateLobId"), DataField("companystatelob_id")> _
        Private m_CompanyStateLobId As Integer

        ''' <summary>
        ''' Gets or sets the NewEffectiveDate property value
        ''' </summary>
        ''' <value>A DateTime</value>
        <DataMember(Name:="NewEffectiveDate"), DataField("new_eff_date")> _
        Private m_NewEffectiveDate As DateTime

        ''' <summary>
        ''' Gets or sets the NewExpirationDate property value
        ''' </summary>
        ''' <value>A DateTime</value>
        <DataMember(Name:="NewExpirationDate"), DataField("new_exp_date")> _
        Private m_NewExpirationDate As DateTime

        ''' <summary>
        ''' Gets or sets the RenewalEffectiveDate property value
        ''' </summary>
        ''' <value>A DateTime</value>
        <DataMember(Name:="RenewalEffectiveDate"), DataField("ren_eff_date")> _
        Private m_RenewalEffectiveDate As DateTime

        ''' <summary>
        ''' Gets or sets the RenewalExpirationDate property value
        ''' </summary>
        ''' <value>A DateTime</value>
        <DataMember(Name:="RenewalExpirationDate"), DataField("ren_exp_date")> _
        Private m_RenewalExpirationDate As DateTime

        ''' <summary>
        ''' Initializes a new instance of the PolicyPromoCategory class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyPromoCategory class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyPromoCategory class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Columns are read by exact name, and a missing column throws ArgumentException. Any
            ' null id, rate or date throws InvalidCastException.
            PolicyPromoCategoryId = CInt(dr("policypromocategory_id"))
            ' PolicyPromoTypeId is the same key that PolicyPromoType loads. No lookup or existence
            ' check happens here.
            PolicyPromoTypeId = CInt(dr("policypromotype_id"))
            ' Dscr, ReportingCode and AdditionalInfo load a null as an empty string. After New()
            ' without a row, they hold Nothing instead.
            Dscr = dr("dscr").ToString()
            ' CDec keeps the promo rate as Decimal. A Double column value is converted, so 0.1 as
            ' Double becomes 0.1D. A null throws InvalidCastException.
            PromoRate = CDec(dr("promo_rate"))
            ReportingCode = dr("reporting_code").ToString()
            AdditionalInfo = dr("additional_info").ToString()
            CompanyStateLobId = CInt(dr("companystatelob_id"))
            ' Unlike PolicyDetailSetting, these dates are converted straight from the column
            ' value. No culture round trip occurs and milliseconds are kept, but a null date still
            ' throws InvalidCastException.
            NewEffectiveDate = Convert.ToDateTime(dr("new_eff_date"))
            ' Expiration is loaded as given. Nothing here checks that it falls after the effective
            ' date.
            NewExpirationDate = Convert.ToDateTime(dr("new_exp_date"))
            RenewalEffectiveDate = Convert.ToDateTime(dr("ren_eff_date"))
            RenewalExpirationDate = Convert.ToDateTime(dr("ren_exp_date"))
        End Sub

        Public Property PolicyPromoCategoryId() As Integer
            Get
                Return m_PolicyPromoCategoryId
            End Get
            Set(ByVal value As Integer)
                m_PolicyPromoCategoryId = value
            End Set
        End Property

        Public Property PolicyPromoTypeId() As Integer
            Get
                Return m_PolicyPromoTypeId
            End Get
            Set(ByVal value As Integer)
                m_PolicyPromoTypeId = value
            End Set
        End Property

        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                m_Dscr = value
            End Set
        End Property

        ''' <summary>
        ''' Lower-case decimal is the same VB keyword as Decimal, because the language is
        ''' case-insensitive.
        ''' </summary>
        Public Property PromoRate() As decimal
            Get
                Return m_PromoRate
            End Get
            Set(ByVal value As decimal)
                m_PromoRate = value
            End Set
        End Property

        Public Property ReportingCode() As String
            Get
                Return m_ReportingCode
            End Get
            Set(ByVal value As String)
                m_ReportingCode = value
            End Set
        End Property

        Public Property AdditionalInfo() As String
            Get
                Return m_AdditionalInfo
            End Get
            Set(ByVal value As String)
                m_AdditionalInfo = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        ''' <summary>
        ''' Without a row, these dates stay at DateTime.MinValue, the default for the type.
        ''' </summary>
        Public Property NewEffectiveDate() As DateTime
            Get
                Return m_NewEffectiveDate
            End Get
            Set(ByVal value As DateTime)
                m_NewEffectiveDate = value
            End Set
        End Property

        Public Property NewExpirationDate() As DateTime
            Get
                Return m_NewExpirationDate
            End Get
            Set(ByVal value As DateTime)
                m_NewExpirationDate = value
            End Set
        End Property

        Public Property RenewalEffectiveDate() As DateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal value As DateTime)
                m_RenewalEffectiveDate = value
            End Set
        End Property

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
