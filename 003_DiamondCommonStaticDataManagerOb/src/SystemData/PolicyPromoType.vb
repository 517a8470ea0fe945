Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace SystemData
    ''' <summary>
    ''' Promo type with a code, a description and a print-suppression flag. The DataTable attribute
    ''' keys it on policypromotype_id, the same id that PolicyPromoCategory carries.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "PolicyPromoType", "", New String() {"policypromotype_id"})> _
    Public Class PolicyPromoType
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Gets or sets the PolicyPromoTypeId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PolicyPromoTypeId"), DataField("policypromotype_id")> _
        Private m_PolicyPromoTypeId As Integer

        ''' <summary>
        ''' Gets or sets the PromoCode property value
        ''' </summary>
        ''' <value>A String</value>
        <DataMember(Name:="PromoCode"), DataField("promo_code")> _
        Private m_PromoCode As String

        ''' <summary>
        ''' Gets or sets the Dscr property value
        ''' </summary>
        ''' <value>A string</value>
        <DataMember(Name:="Dscr"), DataField("dscr")> _
        Private m_Dscr As String

        ''' <summary>
        ''' Gets or sets the SuppressPrinting property value
        ''' </summary>
        ''' <value>A Boolean</value>
        <DataMember(Name:="SuppressPrinting"), DataField("suppress_printing")> _
        Private m_SuppressPrinting As Boolean

        ''' <summary>
        ''' Initializes a new instance of the PolicyPromoType class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyPromoType class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyPromoType class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Columns are read by exact name. A missing one throws ArgumentException, and a null id
        ''' throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PolicyPromoTypeId = CInt(dr("policypromotype_id"))
            ' PromoCode keeps the column text as is, with no trimming, so trailing spaces from a
            ' fixed-width column stay.
            PromoCode = dr("promo_code").ToString()
            Dscr = dr("dscr").ToString()
            ' Unlike the Convert.ToBoolean calls elsewhere, CBool also accepts numeric text, so
            ' "1" loads as True and "0" as False. A null column throws InvalidCastException.
            SuppressPrinting = CBool(dr("suppress_printing"))
        End Sub

        Public Property PolicyPromoTypeId() As Integer
            Get
                Return m_PolicyPromoTypeId
            End Get
            Set(ByVal value As Integer)
                m_PolicyPromoTypeId = value
            End Set
        End Property

        Public Property PromoCode() As String
            Get
                Return m_PromoCode
            End Get
            Set(ByVal value As String)
                m_PromoCode = value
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

        Public Property SuppressPrinting() As Boolean
            Get
                Return m_SuppressPrinting
            End Get
            Set(ByVal value As Boolean)
                m_SuppressPrinting = value
            End Set
        End Property

    End Class
End Namespace
