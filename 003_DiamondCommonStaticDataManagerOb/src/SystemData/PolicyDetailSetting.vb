Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' One policy detail setting value tied to a CompanyStateLobId, with separate new and renewal
    ''' date ranges. Fields are Protected, so subclasses can write them without going through the
    ''' properties. The DataMember names still fix the wire format.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PolicyDetailSetting
        Inherits GenericDescriptionSystemObject
        ''' <summary>
        ''' Gets or sets the PolicyDetailSettingsVersionId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PolicyDetailSettingsVersionId")> _
        Protected m_PolicyDetailSettingsVersionId As Integer

        ''' <summary>
        ''' Gets or sets the PolicyDetailSettingsId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PolicyDetailSettingsId")> _
        Protected m_PolicyDetailSettingsId As Integer

        ''' <summary>
        ''' Gets or sets the CompanyStateLobId property value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="CompanyStateLobId")> _
        Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' Gets or sets the Value property value
        ''' </summary>
        ''' <value>A string</value>
        <DataMember(Name:="Value")> _
        Protected m_Value As String

        ''' <summary>
        ''' Gets or sets the NewEffectiveDate property value
        ''' </summary>
        ''' <value>A DateTime</value>
        <DataMember(Name:="NewEffectiveDate")> _
        Protected m_NewEffectiveDate As Date

        ''' <summary>
        ''' Gets or sets the NewExpirationDate property value
        ''' </summary>
        ''' <value>A DateTime</value>
        <DataMember(Name:="NewExpirationDate")> _
        Protected m_NewExpirationDate As Date

        ''' <summary>
        ''' Gets or sets the RenEffectiveDate property value
        ''' </summary>
        ''' <value>A DateTime</value>
        <DataMember(Name:="RenEffectiveDate")> _
        Protected m_RenEffectiveDate As Date

        ''' <summary>
        ''' Gets or sets the RenExpirationDate property value
        ''' </summary>
        ''' <value>A DateTime</value>
        <DataMember(Name:="RenExpirationDate")> _
        Protected m_RenExpirationDate As Date


        ''' <summary>
        ''' Initializes a new instance of the PolicyDetailSetting class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyDetailSetting class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PolicyDetailSetting class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Columns are read by exact name, and a missing one throws ArgumentException. Id columns
        ''' must hold non-null integers, because CInt throws InvalidCastException on null.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PolicyDetailSettingsVersionId = CInt(dr("policydetailsettingsversion_id"))
            PolicyDetailSettingsId = CInt(dr("policydetailsettings_id"))
            CompanyStateLobId = CInt(dr("companystatelob_id"))
            ' Value is kept as text, and any typed reading of it is left to the caller. A null
            ' column loads as an empty string, not Nothing.
            Value = dr("value").ToString()
            ' Each date goes through ToString and is then parsed back using the current culture. A
            ' null column becomes an empty string and throws FormatException. For a date column,
            ' the default ToString format drops milliseconds, so 10:15:30.250 loads as 10:15:30.
            NewEffectiveDate = Convert.ToDateTime(dr("new_effective_date").ToString())
            NewExpirationDate = Convert.ToDateTime(dr("new_expiration_date").ToString())
            RenEffectiveDate = Convert.ToDateTime(dr("ren_effective_date").ToString())
            RenExpirationDate = Convert.ToDateTime(dr("ren_expiration_date").ToString())
        End Sub

        Public Property PolicyDetailSettingsVersionId() As Integer
            Get
                Return m_PolicyDetailSettingsVersionId
            End Get
            Set(ByVal value As Integer)
                m_PolicyDetailSettingsVersionId = value
            End Set
        End Property

        Public Property PolicyDetailSettingsId() As Integer
            Get
                Return m_PolicyDetailSettingsId
            End Get
            Set(ByVal value As Integer)
                m_PolicyDetailSettingsId = value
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
        ''' VB is case-insensitive, so inside this setter the name value refers to the parameter and
        ''' hides the Value property. As a result, m_Value = value assigns the argument.
        ''' </summary>
        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal value As String)
                m_Value = value
            End Set
        End Property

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

        Public Property RenEffectiveDate() As DateTime
            Get
                Return m_RenEffectiveDate
            End Get
            Set(ByVal value As DateTime)
                m_RenEffectiveDate = value
            End Set
        End Property

        Public Property RenExpirationDate() As DateTime
            Get
                Return m_RenExpirationDate
            End Get
            Set(ByVal value As DateTime)
                m_RenExpirationDate = value
            End Set
        End Property

    End Class

End Namespace
