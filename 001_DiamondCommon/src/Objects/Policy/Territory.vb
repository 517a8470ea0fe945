' Maps one territory lookup row to a serializable object whose fields name both the database
' column and the data contract member. It inherits InsObject, and its DataTable attribute lists
' only territory_id, where the policy detail tables also list policy_id and policyimage_num.
' Strings default to String.Empty through field initializers, the two IdValue members are created
' on first read, and every setter goes through SetFieldValue with a literal member name. The
' serialization callbacks set blank strings to Nothing before writing so they are omitted, then
' restore String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' Territory data table class.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable( _
        "Connection_Company", _
        "Territory", _
        "", _
        "territory_id")> _
    Public Class Territory
        Inherits InsObject
        ''' <summary>
        ''' The only column named after the empty string in the DataTable attribute; TerritoryNum is
        ''' a separate value, with its text held in TerritoryNumDescription.
        ''' </summary>
        <DataField("territory_id"), DataMember(Name:="TerritoryId", EmitDefaultValue:=False)> _
        Protected m_TerritoryId As Integer
        <DataField("territory_num"), DataMember(Name:="TerritoryNum", EmitDefaultValue:=False)> _
        Protected m_TerritoryNum As Integer
        ''' <summary>
        ''' String fields here start as String.Empty through initializers. Those initializers do not
        ''' run when the serializer rebuilds an object, which OnDeserializedMethod makes up for.
        ''' </summary>
        <DataField("zip"), DataMember(Name:="Zip", EmitDefaultValue:=False)> _
        Protected m_Zip As String = String.Empty
        <DataField("city"), DataMember(Name:="City", EmitDefaultValue:=False)> _
        Protected m_City As String = String.Empty
        <DataField("county"), DataMember(Name:="County", EmitDefaultValue:=False)> _
        Protected m_County As String = String.Empty
        <DataField("state"), DataMember(Name:="State", EmitDefaultValue:=False)> _
        Protected m_State As String = String.Empty
        ''' <summary>
        ''' VersionId and m_ProtectionclassId are IdValue objects rather than integers. Their
        ''' getters create one on first read, so the properties never return Nothing.
        ''' </summary>
        <DataField("version_id"), DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As IdValue
        <DataField("stat_territory"), DataMember(Name:="StatTerritory", EmitDefaultValue:=False)> _
        Protected m_StatTerritory As Integer
        <DataField("region"), DataMember(Name:="Region", EmitDefaultValue:=False)> _
        Protected m_Region As String = String.Empty
        ''' <summary>
        ''' The member name keeps the lower-case c of ProtectionclassId, so serialized output and
        ''' the setter literal both use that exact spelling.
        ''' </summary>
        <DataField("protectionclass_id"), DataMember(Name:="ProtectionclassId", EmitDefaultValue:=False)> _
        Protected m_ProtectionclassId As IdValue
        <DataField("minesubsidence_territory_code"), DataMember(Name:="MineSubsidenceTerritoryCode", EmitDefaultValue:=False)> _
        Protected m_MineSubsidenceTerritoryCode As String = String.Empty
        <DataField("rv_territory_code"), DataMember(Name:="RvTerritoryCode", EmitDefaultValue:=False)> _
        Protected m_RvTerritoryCode As String = String.Empty
        <DataField("territory_num_dscr"), DataMember(Name:="TerritoryNumDescription", EmitDefaultValue:=False)> _
        Protected m_TerritoryNumDescription As String = String.Empty
        <DataField("aais_county_code"), DataMember(Name:="AaisCountyCode", EmitDefaultValue:=False)> _
        Protected m_AaisCountyCode As String = String.Empty
        ''' <summary>
        ''' Short, unlike the Integer territory fields, so it can only hold -32768 to 32767.
        ''' Converting a wider integer outside that range to it fails.
        ''' </summary>
        <DataField("specific_coverage_stat_territory"), DataMember(Name:="SpecificCoverageStatTerritory", EmitDefaultValue:=False)> _
        Protected m_SpecificCoverageStatTerritory As Short

        ''' <summary>
        ''' Empty constructor: all defaults come from the field initializers above, and the IdValue
        ''' fields stay Nothing until their getters are first read.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Property TerritoryId() As Integer
            Get
                Return m_TerritoryId
            End Get
            Set(ByVal value As Integer)
                ' Every setter here passes SetFieldValue the field, the value, a literal matching
                ' the DataMember name, and True. The compiler does not tie the literal to the
                ' property, so a rename needs it changed by hand.
                SetFieldValue(m_TerritoryId, value, "TerritoryId", True)
            End Set
        End Property

        Public Property TerritoryNum() As Integer
            Get
                Return m_TerritoryNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TerritoryNum, value, "TerritoryNum", True)
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Zip, value, "Zip", True)
            End Set
        End Property

        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_City, value, "City", True)
            End Set
        End Property

        Public Property County() As String
            Get
                Return m_County
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_County, value, "County", True)
            End Set
        End Property

        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_State, value, "State", True)
            End Set
        End Property

        Public Property VersionId() As IdValue
            Get
                ' Lazy creation writes the field directly instead of calling SetFieldValue, so a
                ' first read builds an IdValue without going through the setter path.
                If m_VersionId Is Nothing Then m_VersionId = New IdValue
                Return m_VersionId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        Public Property StatTerritory() As Integer
            Get
                Return m_StatTerritory
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StatTerritory, value, "StatTerritory", True)
            End Set
        End Property

        Public Property Region() As String
            Get
                Return m_Region
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Region, value, "Region", True)
            End Set
        End Property

        Public Property ProtectionclassId() As IdValue
            Get
                If m_ProtectionclassId Is Nothing Then m_ProtectionclassId = New IdValue
                Return m_ProtectionclassId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ProtectionclassId, value, "ProtectionclassId", True)
            End Set
        End Property

        Public Property MineSubsidenceTerritoryCode() As String
            Get
                Return m_MineSubsidenceTerritoryCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MineSubsidenceTerritoryCode, value, "MineSubsidenceTerritoryCode", True)
            End Set
        End Property

        Public Property RvTerritoryCode() As String
            Get
                Return m_RvTerritoryCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RvTerritoryCode, value, "RvTerritoryCode", True)
            End Set
        End Property

        Public Property TerritoryNumDescription() As String
            Get
                Return m_TerritoryNumDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TerritoryNumDescription, value, "TerritoryNumDescription", True)
            End Set
        End Property

        Public Property AaisCountyCode() As String
            Get
                Return m_AaisCountyCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AaisCountyCode, value, "AaisCountyCode", True)
            End Set
        End Property

        Public Property SpecificCoverageStatTerritory() As Short
            Get
                Return m_SpecificCoverageStatTerritory
            End Get
            Set(ByVal value As Short)
                SetFieldValue(m_SpecificCoverageStatTerritory, value, "SpecificCoverageStatTerritory", True)
            End Set
        End Property

#Region "Serialization Event Handlers"

        ''' <summary>
        ''' Before writing, each of the nine string fields that is empty or whitespace becomes
        ''' Nothing so EmitDefaultValue:=False drops it; a Zip of "   " is not written. Integer,
        ''' Short and IdValue fields are not touched here; zero numbers are left out by
        ''' EmitDefaultValue alone.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_County) Then m_County = Nothing
            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
            If String.IsNullOrWhiteSpace(m_Region) Then m_Region = Nothing
            If String.IsNullOrWhiteSpace(m_MineSubsidenceTerritoryCode) Then m_MineSubsidenceTerritoryCode = Nothing
            If String.IsNullOrWhiteSpace(m_RvTerritoryCode) Then m_RvTerritoryCode = Nothing
            If String.IsNullOrWhiteSpace(m_TerritoryNumDescription) Then m_TerritoryNumDescription = Nothing
            If String.IsNullOrWhiteSpace(m_AaisCountyCode) Then m_AaisCountyCode = Nothing
        End Sub

        ''' <summary>
        ''' Puts String.Empty back after writing, so code still using this object keeps getting
        ''' non-Nothing strings. A field that held only spaces is now String.Empty rather than its
        ''' former text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_County Is Nothing Then m_County = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_Region Is Nothing Then m_Region = String.Empty
            If m_MineSubsidenceTerritoryCode Is Nothing Then m_MineSubsidenceTerritoryCode = String.Empty
            If m_RvTerritoryCode Is Nothing Then m_RvTerritoryCode = String.Empty
            If m_TerritoryNumDescription Is Nothing Then m_TerritoryNumDescription = String.Empty
            If m_AaisCountyCode Is Nothing Then m_AaisCountyCode = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, any of the nine strings absent from the input is still Nothing, because
        ''' field initializers did not run, and becomes String.Empty. VersionId and
        ''' ProtectionclassId are not set here and rely on their getters.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_County Is Nothing Then m_County = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_Region Is Nothing Then m_Region = String.Empty
            If m_MineSubsidenceTerritoryCode Is Nothing Then m_MineSubsidenceTerritoryCode = String.Empty
            If m_RvTerritoryCode Is Nothing Then m_RvTerritoryCode = String.Empty
            If m_TerritoryNumDescription Is Nothing Then m_TerritoryNumDescription = String.Empty
            If m_AaisCountyCode Is Nothing Then m_AaisCountyCode = String.Empty
        End Sub

#End Region

    End Class
End Namespace
