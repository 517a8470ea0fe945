Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace SystemData
    ''' <summary>
    ''' Promo category without the CompanyStateLobId and the date ranges of PolicyPromoCategory. It
    ''' carries a category type id where that class has a promo type id. Its DataTable attribute is
    ''' keyed on policypromocategory_id, the same key the loader reads.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "PolicyPromoCategory", "", New String() {"policypromocategory_id"})> _
    Public Class PolicyPromoCategoryStatic
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Gets or sets the PolicyPromoCategoryId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PolicyPromoCategoryId"), DataField("policypromocategory_id")> _
        Private m_PolicyPromoCategoryId As Integer

        ''' <summary>
        ''' Gets or sets the PolicyPromoCategoryTypeId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PolicyPromoCategoryTypeId"), DataField("policypromocategorytype_id")> _
        Private m_PolicyPromoCategoryTypeId As Integer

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
        ''' Initializes a new instance of the PolicyPromoCategoryStatic class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyPromoCategoryStatic class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyPromoCategoryStatic class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Columns are read by exact name, so a missing column throws ArgumentException. The
        ''' DataField strings must stay equal to these names.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A null id throws InvalidCastException, and a value beyond the Integer range throws
            ' OverflowException.
            PolicyPromoCategoryId = CInt(dr("policypromocategory_id"))
            PolicyPromoCategoryTypeId = CInt(dr("policypromocategorytype_id"))
            ' Null text columns load as empty strings, while an instance made with New() holds
            ' Nothing.
            Dscr = dr("dscr").ToString()
            ' A null promo_rate throws InvalidCastException instead of loading zero. CDec keeps
            ' the value as Decimal, so no binary rounding is added.
            PromoRate = CDec(dr("promo_rate"))
            ReportingCode = dr("reporting_code").ToString()
            AdditionalInfo = dr("additional_info").ToString()
        End Sub

        Public Property PolicyPromoCategoryId() As Integer
            Get
                Return m_PolicyPromoCategoryId
            End Get
            Set(ByVal value As Integer)
                m_PolicyPromoCategoryId = value
            End Set
        End Property

        Public Property PolicyPromoCategoryTypeId() As Integer
            Get
                Return m_PolicyPromoCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_PolicyPromoCategoryTypeId = value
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
        ''' The setter stores the rate unchecked, so zero or negative rates are kept as given.
        ''' </summary>
        Public Property PromoRate() As Decimal
            Get
                Return m_PromoRate
            End Get
            Set(ByVal value As Decimal)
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

    End Class
End Namespace
