' Holds one CCC transmission record as a serializable data object. DataTable and DataField
' attributes pair the class and each field with a table and a column, and DataMember attributes
' give the wire names. Every property setter passes the field, the new value and the property name
' to the inherited SetFieldValue instead of assigning directly. Only the id getter creates its
' value on demand. Three serialization callbacks work around each serialization pass: blank
' strings are set to Nothing before writing so they are left out, then restored to String.Empty
' afterwards, and members missing on reading also become String.Empty.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.ThirdParty
Imports Diamond.Common.Enums.ThirdParty.CCC

Namespace Objects.ThirdParty

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "CCCTransmission")> _
    <DataTable("Connection_Company", "CCCTransmission", "ccctransmission_id", "ccctransmission_id")> _
    Public Class CCCTransmission
        Inherits InsTableObject

        ''' <summary>
        ''' Stays Nothing until the CCCTransmissionId getter first reads it. While it is Nothing,
        ''' EmitDefaultValue:=False keeps it out of the serialized output.
        ''' </summary>
        <DataField("ccctransmission_id")> _
        <DataMember(Name:="CCCTransmissionId", EmitDefaultValue:=False)> _
        Protected m_CCCTransmissionId As IdValue

        ''' <summary>
        ''' Like most members here, EmitDefaultValue:=False drops this from the serialized output
        ''' when it is 0. It reads back as 0 only because that is the Int32 default.
        ''' </summary>
        <DataField("claimcontrol_id")> _
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Int32

        <DataField("claimcontrolvehicle_num")> _
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
        Protected m_ClaimControlVehicleNum As Int32

        <DataField("thirdpartytype_id")> _
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
        Private m_ThirdPartyTypeId As Int32

        <DataField("thirdpartystatus_id")> _
        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> _
        Private m_ThirdPartyStatusId As Int32

        ''' <summary>
        ''' Starts as Nothing on a newly constructed object because there is no initializer. Only a
        ''' setter call or the serialization callbacks below replace it with a string.
        ''' </summary>
        <DataField("export_xml")> _
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> _
        Protected m_ExportXML As String

        <DataField("import_xml")> _
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> _
        Protected m_ImportXML As String

        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Int32

        <DataField("unique_transaction_code")> _
        <DataMember(Name:="UniqueTransactionCode", EmitDefaultValue:=False)> _
        Protected m_UniqueTransactionCode As String

        <DataField("supplement_indicator")> _
        <DataMember(Name:="SupplementIndicator", EmitDefaultValue:=False)> _
        Protected m_SupplementIndicator As Boolean

        <DataField("error_message")> _
        <DataMember(Name:="ErrorMessage", EmitDefaultValue:=False)> _
        Protected m_ErrorMessage As String

        ''' <summary>
        ''' Unlike every other member here, this DataMember keeps the default EmitDefaultValue, so
        ''' the value is written even when it is 0.
        ''' </summary>
        <DataField("cccbusinesseventtype_id")> _
        <DataMember(Name:="CCCBusinessEventTypeID")> _
        Protected m_CCCBusinessEventTypeID As Int32

        ''' <summary>
        ''' The first time the getter finds the field Nothing, it creates an empty IdValue and
        ''' assigns the field directly rather than through SetFieldValue, so callers never receive
        ''' Nothing.
        ''' </summary>
        Public Property CCCTransmissionId As IdValue
            Get
                If m_CCCTransmissionId Is Nothing Then m_CCCTransmissionId = New IdValue

                Return m_CCCTransmissionId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_CCCTransmissionId, value, "CCCTransmissionId")
            End Set
        End Property

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Int32
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum")
            End Set
        End Property

        Public Property ThirdPartyTypeId As Int32
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(Of [Int32])(m_ThirdPartyTypeId, value, "ThirdPartyTypeId")
            End Set
        End Property

        Public Property ThirdPartyStatusId As Int32
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(value As Int32)
                SetFieldValue(Of [Int32])(m_ThirdPartyStatusId, value, "ThirdPartyStatusId")
            End Set
        End Property

        Public Property ExportXML As String
            Get
                Return m_ExportXML
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ExportXML, value, "ExportXML")
            End Set
        End Property

        Public Property ImportXML As String
            Get
                Return m_ImportXML
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ImportXML, value, "ImportXML")
            End Set
        End Property

        Public Property UsersId As Int32
            Get
                Return m_UsersId
            End Get
            Set(value As Int32)
                SetFieldValue(Of [Int32])(m_UsersId, value, "UsersId")
            End Set
        End Property

        Public Property UniqueTransactionCode As String
            Get
                Return m_UniqueTransactionCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_UniqueTransactionCode, value, "UniqueTransactionCode")
            End Set
        End Property

        Public Property SupplementIndicator As Boolean
            Get
                Return m_SupplementIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue(Of [Boolean])(m_SupplementIndicator, value, "SupplementIndicator")
            End Set
        End Property

        Public Property ErrorMessage As String
            Get
                Return m_ErrorMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ErrorMessage, value, "ErrorMessage")
            End Set
        End Property

        Public Property CCCBusinessEventTypeID As Int32
            Get
                Return m_CCCBusinessEventTypeID
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_CCCBusinessEventTypeID, value, "CCCBusinessEventTypeID")
            End Set
        End Property

        ''' <summary>
        ''' Runs before serialization writes the object. Turning whitespace-only strings into
        ''' Nothing lets EmitDefaultValue:=False skip them; for example, an ErrorMessage of three
        ''' spaces becomes Nothing and is not written at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_ExportXML) Then Me.m_ExportXML = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ImportXML) Then Me.m_ImportXML = Nothing
            If String.IsNullOrWhiteSpace(Me.m_UniqueTransactionCode) Then Me.m_UniqueTransactionCode = Nothing
            If String.IsNullOrWhiteSpace(Me.m_ErrorMessage) Then Me.m_ErrorMessage = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back into each field the previous step set to
        ''' Nothing, so the live object does not keep Nothing from serializing. The original
        ''' whitespace does not return: an ErrorMessage of three spaces ends as String.Empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_ExportXML Is Nothing Then Me.m_ExportXML = String.Empty
            If Me.m_ImportXML Is Nothing Then Me.m_ImportXML = String.Empty
            If Me.m_UniqueTransactionCode Is Nothing Then Me.m_UniqueTransactionCode = String.Empty
            If Me.m_ErrorMessage Is Nothing Then Me.m_ErrorMessage = String.Empty
        End Sub

        ''' <summary>
        ''' Members skipped on writing arrive as Nothing, so this restores String.Empty after
        ''' reading. Together with the two callbacks above, the four string fields are non-Nothing
        ''' after any serialization pass, although a freshly constructed instance still holds
        ''' Nothing in them.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_ExportXML Is Nothing Then Me.m_ExportXML = String.Empty
            If Me.m_ImportXML Is Nothing Then Me.m_ImportXML = String.Empty
            If Me.m_UniqueTransactionCode Is Nothing Then Me.m_UniqueTransactionCode = String.Empty
            If Me.m_ErrorMessage Is Nothing Then Me.m_ErrorMessage = String.Empty
        End Sub

    End Class


End Namespace
