' Holds one row of line-of-business data, with ids for the line, state, company, stats bureau and
' business type plus their display strings, as a data-contract object whose setters all go through
' the inherited SetFieldValue. Each field carries both a DataField name and a DataMember wire
' name, and every DataMember sets EmitDefaultValue to False, so zeros and null strings are left
' out of the serialized form. The three serialization callbacks work around that rule: blank
' strings are set to Nothing just before writing so they are omitted, then reset to String.Empty
' after writing and after reading, so code outside serialization sees empty strings rather than
' Nothing.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Stats
    ''' <summary>
    ''' Object to hold Missing LOB information needed for TaldeLorReport Report
    ''' </summary>
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class StatsLOB : Inherits InsObject

#Region " Data Elements "

        ''' <summary>
        ''' Integer ids have no initializer and default to 0; with EmitDefaultValue False a 0 is not
        ''' written, and a missing member reads back as 0, so a receiver cannot tell 0 from absent.
        ''' </summary>
        <DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Private m_LobId As Integer

        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Private m_StateId As Integer

        ''' <summary>
        ''' String fields start as String.Empty so a new object's getters return empty rather than
        ''' Nothing; the callbacks below keep that true across serialization.
        ''' </summary>
        <DataField("statename"), DataMember(Name:="StateName", EmitDefaultValue:=False)> _
        Private m_StateName As String = String.Empty

        <DataField("lobname"), DataMember(Name:="LobName", EmitDefaultValue:=False)> _
        Private m_LobName As String = String.Empty

        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Private m_CompanyId As Integer

        <DataField("commercial_name1"), DataMember(Name:="CommercialName", EmitDefaultValue:=False)> _
        Private m_CommercialName As String = String.Empty

        <DataField("statsbureau_number"), DataMember(Name:="StatsBureauNumber", EmitDefaultValue:=False)> _
        Private m_StatsBureauNumber As String = String.Empty

        <DataField("statsbureau_id"), DataMember(Name:="StatsBureauId", EmitDefaultValue:=False)> _
        Private m_StatsBureauId As Integer

        <DataField("businesstype_id"), DataMember(Name:="BusinessTypeId", EmitDefaultValue:=False)> _
        Private m_BusinessTypeId As Integer

        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Private m_Description As String = String.Empty
#End Region

#Region " Properties "


        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                ' Each setter hands the field, the new value, the property name and True to the
                ' inherited SetFieldValue instead of assigning directly, while each getter returns
                ' the field unchanged.
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        Public Property StateName() As String
            Get
                Return m_StateName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StateName, value, "StateName", True)
            End Set
        End Property


        Public Property LobName() As String
            Get
                Return m_LobName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LobName, value, "LobName", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property CommercialName() As String
            Get
                Return m_CommercialName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CommercialName, value, "CommercialName", True)
            End Set
        End Property

        Public Property StatsBureauNumber() As String
            Get
                Return m_StatsBureauNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StatsBureauNumber, value, "StatsBureauNumber", True)
            End Set
        End Property

        Public Property StatsBureauId() As Integer
            Get
                Return m_StatsBureauId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StatsBureauId, value, "StatsBureauId", True)
            End Set
        End Property

        Public Property BusinessTypeId() As Integer
            Get
                Return m_BusinessTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BusinessTypeId, value, "BusinessTypeId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property
#End Region

#Region " Serialization Routines "

        ''' <summary>
        ''' Engaged when this object is about to be serialized.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only strings are set to Nothing too, not just empty ones, so a value of
            ' three spaces is omitted on the wire; after OnSerializedMethod runs it becomes
            ' String.Empty, so serializing also changes such a value on this object itself.
            If String.IsNullOrWhiteSpace(m_StateName) Then m_StateName = Nothing
            If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
            If String.IsNullOrWhiteSpace(m_CommercialName) Then m_CommercialName = Nothing
            If String.IsNullOrWhiteSpace(m_StatsBureauNumber) Then m_StatsBureauNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        ''' <summary>
        ''' Engaged when this object is done being serialized.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing to undo OnSerializingMethod, so the live object does not keep
            ' Nothing in these fields; it also turns any Nothing a caller assigned through a
            ' setter into String.Empty.
            If m_StateName Is Nothing Then m_StateName = String.Empty
            If m_LobName Is Nothing Then m_LobName = String.Empty
            If m_CommercialName Is Nothing Then m_CommercialName = String.Empty
            If m_StatsBureauNumber Is Nothing Then m_StatsBureauNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        ''' <summary>
        ''' Engaged when this object is being deserialized.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Deserialization does not run field initializers, so any string member absent from
            ' the input arrives as Nothing and is reset to String.Empty here; this includes every
            ' blank one, since those were omitted when written.
            If m_StateName Is Nothing Then m_StateName = String.Empty
            If m_LobName Is Nothing Then m_LobName = String.Empty
            If m_CommercialName Is Nothing Then m_CommercialName = String.Empty
            If m_StatsBureauNumber Is Nothing Then m_StatsBureauNumber = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region

    End Class

End Namespace
