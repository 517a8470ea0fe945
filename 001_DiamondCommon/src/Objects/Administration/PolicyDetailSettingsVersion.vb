' Holds one policy detail settings version record, with each field tagged by a DataField column
' name and a DataMember contract name so the same object maps to a table row and travels through
' data-contract serialization. Every setter hands its field to the inherited SetFieldValue along
' with the property name, and the version id object is created on first read. The three
' serialization callbacks work as a set around each write: blank strings and empty dates become
' Nothing just before serializing, so EmitDefaultValue:=False leaves them out of the payload, and
' they are turned back to empty values afterwards and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Administration
    ''' <summary>
    ''' Policy detail settings version Value object
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PolicyDetailSettingsVersion", "policydetailsettingsversion_id", New String() {"policydetailsettingsversion_id"})>
    <DataFieldMissing(
        "added_date",
        "pcadded_date")>
    Public Class PolicyDetailSettingsVersion
        Inherits InsObject

#Region "Constructors"
        ''' <summary>
        ''' Constructor
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, then both strings start as String.Empty.
            ' Deserialization does not run this constructor, which is why OnDeserializedMethod
            ' applies the same String.Empty defaults again.
            MyBase.New()
            m_Value = String.Empty
            m_Description = String.Empty
        End Sub
#End Region

#Region " Field Declarations "

        ''' <summary>
        ''' Private, unlike the other fields, and left Nothing until the property getter first reads
        ''' it.
        ''' </summary>
        <DataField("policydetailsettingsversion_id")> <DataMember(Name:="PolicyDetailSettingsVersionId", EmitDefaultValue:=False)> Private m_PolicyDetailSettingsVersionId As IdValue
        <DataField("policydetailsettings_id")> <DataMember(Name:="PolicyDetailSettingsId", EmitDefaultValue:=False)> Protected m_PolicyDetailSettingsId As Integer
        <DataField("value")> <DataMember(Name:="Value", EmitDefaultValue:=False)> Protected m_Value As String
        ''' <summary>
        ''' These four InsDateTime fields are the dates that the serialization callbacks switch
        ''' between empty and Nothing.
        ''' </summary>
        <DataField("new_expiration_date")> <DataMember(Name:="NewExpirationDate", EmitDefaultValue:=False)> Protected m_NewExpirationDate As InsDateTime
        <DataField("ren_effective_date")> <DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)> Protected m_RenewalEffectiveDate As InsDateTime
        <DataField("ren_expiration_date")> <DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)> Protected m_RenewalExpirationDate As InsDateTime
        <DataField("new_effective_date")> <DataMember(Name:="NewEffectiveDate", EmitDefaultValue:=False)> Protected m_NewEffectiveDate As InsDateTime
        <DataField("companystatelob_id")> <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' Description has a DataMember but no DataField attribute. It travels in the data contract
        ''' but is not tied to a column through DataField as the other fields are.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
#End Region

#Region " Property Accessors "

        ''' <summary>
        ''' Gets or Sets the PolicyDetailSettingsVersionId
        ''' </summary>
        Public Property PolicyDetailSettingsVersionId() As IdValue
            Get
                ' Lazy creation means a reader always gets an IdValue, even on a new object or
                ' after the setter was given Nothing.
                If m_PolicyDetailSettingsVersionId Is Nothing Then m_PolicyDetailSettingsVersionId = New IdValue
                Return m_PolicyDetailSettingsVersionId
            End Get
            Set(ByVal Value As IdValue)
                Me.SetFieldValue(m_PolicyDetailSettingsVersionId, Value, "PolicyDetailSettingsVersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the PolicyDetailSettingsId
        ''' </summary>
        Public Property PolicyDetailSettingsId() As Integer
            Get
                Return m_PolicyDetailSettingsId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_PolicyDetailSettingsId, Value, "PolicyDetailSettingsId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the Value
        ''' </summary>
        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Value, Value, "Value", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the New Expiration Date
        ''' </summary>
        Public Property NewExpirationDate() As InsDateTime
            Get
                Return m_NewExpirationDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(m_NewExpirationDate, Value, "NewExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the Renewal Effective Date
        ''' </summary>
        Public Property RenewalEffectiveDate() As InsDateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(m_RenewalEffectiveDate, Value, "RenewalEffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the Renewal Expiration Date
        ''' </summary>
        Public Property RenewalExpirationDate() As InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(m_RenewalExpirationDate, Value, "RenewalExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the NewEffectiveDate
        ''' </summary>
        Public Property NewEffectiveDate() As InsDateTime
            Get
                Return m_NewEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(m_NewEffectiveDate, Value, "NewEffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the CompanyStateLobId
        ''' </summary>
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_CompanyStateLobId, Value, "CompanyStateLobId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the Description
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property
#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Fix to ensure that Diamond.Client.Common.Proxy.SerializeObject() does not cause ArgumentNullException for System.String if set to Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Runs just before serialization. Example: a Value of "  " is whitespace, so it
            ' becomes Nothing, and with EmitDefaultValue:=False it is left out of the payload
            ' instead of being sent as blanks.
            If String.IsNullOrWhiteSpace(m_Value) Then m_Value = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing

            ' Dates that report IsEmpty are switched with SetToNothing, so they are handled the
            ' same way as the blank strings above.
            If m_NewExpirationDate.IsEmpty Then m_NewExpirationDate.SetToNothing()
            If m_RenewalEffectiveDate.IsEmpty Then m_RenewalEffectiveDate.SetToNothing()
            If m_RenewalExpirationDate.IsEmpty Then m_RenewalExpirationDate.SetToNothing()
            If m_NewEffectiveDate.IsEmpty Then m_NewEffectiveDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Fix to restore nulls to the hydrated object.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after serialization finishes and puts the live object back in its usual state.
            ' A Value that was "  " before serializing comes back as String.Empty, not as the
            ' original whitespace.
            If m_Value Is Nothing Then m_Value = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty

            ' Only dates left as Nothing are reset with SetToEmpty. Dates that held a value are
            ' not changed.
            If m_NewExpirationDate.IsNothing Then m_NewExpirationDate.SetToEmpty()
            If m_RenewalEffectiveDate.IsNothing Then m_RenewalEffectiveDate.SetToEmpty()
            If m_RenewalExpirationDate.IsNothing Then m_RenewalExpirationDate.SetToEmpty()
            If m_NewEffectiveDate.IsNothing Then m_NewEffectiveDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Ensure that Diamond.Client.Common.Proxy.SerializeObject() does not break if there are NULL values in the database. 
        ''' </summary>
        <Global.System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' After deserialization, an omitted member is still Nothing because no constructor
            ' ran, so the same defaults as OnSerializedMethod are applied here. Without this,
            ' callers would find Nothing where a new object has String.Empty.
            If m_Value Is Nothing Then m_Value = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty

            ' Mirrors OnSerializedMethod for the dates, so a freshly read object and a
            ' just-written object end in the same state.
            If m_NewExpirationDate.IsNothing Then m_NewExpirationDate.SetToEmpty()
            If m_RenewalEffectiveDate.IsNothing Then m_RenewalEffectiveDate.SetToEmpty()
            If m_RenewalExpirationDate.IsNothing Then m_RenewalExpirationDate.SetToEmpty()
            If m_NewEffectiveDate.IsNothing Then m_NewEffectiveDate.SetToEmpty()
        End Sub
#End Region
    End Class
End Namespace
