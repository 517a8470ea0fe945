' Holds one named company setting, a name and a text value identified by an IdValue key, and
' serializes it through a data contract. Three serialization callbacks work as a set: before
' writing, blank strings become Nothing so EmitDefaultValue:=False leaves them out; after writing
' and after reading, Nothing is turned back into String.Empty so callers see empty strings rather
' than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.Administration

#Region " CompanySetting Class "

    ''' <summary>
    ''' CompanySetting object.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    <System.Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "CompanySettings", "companysettings_id", "companysettings_id")> _
    <DataFieldMissing("detailstatuscode_id", "added_date")> _
    Public Class CompanySetting : Inherits InsObject

#Region " Class Member Declarations "

        <DataField("companysettings_id")> _
        <DataMember(Name:="CompanySettingsId", EmitDefaultValue:=False)> _
        Private m_CompanySettingsId As IdValue
        <DataField("value_name")> _
        <DataMember(Name:="ValueName", EmitDefaultValue:=False)> _
        Private m_ValueName As String
        <DataField("value_data")> _
        <DataMember(Name:="ValueData", EmitDefaultValue:=False)> _
        Private m_ValueData As String
        ''' <summary>
        ''' Has no DataField attribute, so it is a contract-only member; its serialized value is
        ''' whatever DisplayMember last computed, and it stays Nothing, and so is left out, if
        ''' DisplayMember was never read before serialization.
        ''' </summary>
        <DataMember(Name:="DisplayMember", EmitDefaultValue:=False)> _
        Private m_DisplayMember As String

#End Region

#Region " Class Property Declarations "

        Public Property CompanySettingsId() As IdValue
            Get
                ' Creates an empty IdValue on first read so the getter never returns Nothing; this
                ' assignment goes straight to the field, not through SetFieldValue.
                If m_CompanySettingsId Is Nothing Then m_CompanySettingsId = New IdValue
                Return m_CompanySettingsId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Me.m_CompanySettingsId, Value, "CompanySettingsId", True)
            End Set
        End Property

        Public Property ValueName() As String
            Get
                Return m_ValueName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_ValueName, Value, "ValueName", True)
            End Set
        End Property

        Public Property ValueData() As String
            Get
                Return m_ValueData
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Me.m_ValueData, Value, "ValueData", True)
            End Set
        End Property


        Public ReadOnly Property DisplayMember() As String
            Get
                ' Recomputed on every read from the current name and value; VB string
                ' concatenation treats Nothing as empty, so ValueName "Tax" with ValueData Nothing
                ' gives "Tax - ".
                m_DisplayMember = m_ValueName + " - " + m_ValueData
                Return m_DisplayMember
            End Get
        End Property
#End Region

#Region " Class Method Declarations "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Whitespace-only values are not preserved: "  " is cleared to Nothing here and comes
            ' back as String.Empty in OnSerializedMethod.
            If String.IsNullOrWhiteSpace(Me.m_ValueName) Then m_ValueName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ValueData) Then m_ValueData = Nothing

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_ValueName Is Nothing Then m_ValueName = String.Empty
            If m_ValueData Is Nothing Then m_ValueData = String.Empty

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_ValueName Is Nothing Then m_ValueName = String.Empty
            If m_ValueData Is Nothing Then m_ValueData = String.Empty

        End Sub

#End Region

    End Class

#End Region

End Namespace
