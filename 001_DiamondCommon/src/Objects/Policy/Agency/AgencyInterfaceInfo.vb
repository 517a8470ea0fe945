' Carries an agency's interface settings: account, user, address, contract and counter strings, a
' node id, and MVR and Clue account numbers with suffixes. It also holds three on/off flags and a
' printer type id, alongside state, company and lob ids. The DataTable attribute points at the
' Agency table keyed by agency_id. DataFieldMissing names lob_id, company_id and state_id,
' matching the three fields that have no DataField tag. Every setter writes through the inherited
' SetFieldValue. The serialization hooks keep all eleven string fields non-blank or String.Empty
' in memory and leave blank ones out of the payload.
Option Strict Off
Option Explicit On

Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes


Namespace Objects.Policy.Agency

    ''' <summary>
    ''' DataFieldMissing receives the three names as one comma-separated string, not as separate
    ''' arguments as in AgencyCompanyStateLobReimbursement.
    ''' </summary>
    <DataTable("connection_company", "Agency", "agency_id", _
    New String() {"agency_id"})> _
    <DataFieldMissing("lob_id, company_id, state_id")> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    Serializable()> _
    Public Class AgencyInterfaceInfo
        Inherits InsObject

        ' Data fields
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer

        ''' <summary>
        ''' StateId above, and CompanyId and LobId here, carry DataMember only and no DataField.
        ''' They travel in the data contract but name no source field, unlike every other field in
        ''' this class.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        <DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer

        ''' <summary>
        ''' agency_id is also the key column named in the class's DataTable attribute.
        ''' </summary>
        <DataField("agency_id")> _
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
         Protected m_AgencyId As Integer

        ''' <summary>
        ''' The source names use al3_ and cp_ prefixes while the contract names drop them, so a wire
        ''' name and its source name must be changed separately.
        ''' </summary>
        <DataField("al3_account")> _
        <DataMember(Name:="AccountId", EmitDefaultValue:=False)> _
        Protected m_AccountId As String

        <DataField("al3_user_id")> _
        <DataMember(Name:="UserId", EmitDefaultValue:=False)> _
        Protected m_UserId As String

        <DataField("al3_original_address")> _
        <DataMember(Name:="OriginalAddress", EmitDefaultValue:=False)> _
        Protected m_OriginalAddress As String

        <DataField("al3_contract_num")> _
        <DataMember(Name:="ContractNumber", EmitDefaultValue:=False)> _
        Protected m_ContractNumber As String

        ''' <summary>
        ''' The counts are held as String, not numbers, so nothing here checks or compares them
        ''' numerically. A whitespace-only count is dropped on write like any other string.
        ''' </summary>
        <DataField("al3_transaction_count")> _
        <DataMember(Name:="TransactionCount", EmitDefaultValue:=False)> _
        Protected m_TransactionCount As String

        <DataField("al3_message_count")> _
        <DataMember(Name:="MessageCount", EmitDefaultValue:=False)> _
        Protected m_MessageCount As String

        <DataField("cp_node_id")> _
        <DataMember(Name:="NodeId", EmitDefaultValue:=False)> _
        Protected m_NodeId As String

        <DataField("cp_mvracct")> _
        <DataMember(Name:="MVRAccountNumber", EmitDefaultValue:=False)> _
        Protected m_MVRAccountNumber As String

        <DataField("cp_mvrsuffix")> _
        <DataMember(Name:="MVRAccountSuffix", EmitDefaultValue:=False)> _
        Protected m_MVRAccountSuffix As String

        <DataField("cp_clueacct")> _
        <DataMember(Name:="ClueAccountNumber", EmitDefaultValue:=False)> _
        Protected m_ClueAccountNumber As String

        <DataField("cp_cluesuffix")> _
        <DataMember(Name:="ClueAccountSuffix", EmitDefaultValue:=False)> _
        Protected m_ClueAccountSuffix As String

        ''' <summary>
        ''' The Boolean fields are not touched by the hooks. With EmitDefaultValue False, False is
        ''' left out on write and reads back as False.
        ''' </summary>
        <DataField("upload")> _
        <DataMember(Name:="Upload", EmitDefaultValue:=False)> _
        Protected m_Upload As Boolean

        <DataField("download")> _
        <DataMember(Name:="Download", EmitDefaultValue:=False)> _
        Protected m_Download As Boolean

        <DataField("conversion")> _
        <DataMember(Name:="DataConversion", EmitDefaultValue:=False)> _
        Protected m_DataConversion As Boolean

        ''' <summary>
        ''' A PrinterTypeId of 0 is omitted on write and reads back as 0, like the other integer
        ''' ids.
        ''' </summary>
        <DataField("printertype_id")> _
        <DataMember(Name:="PrinterTypeId", EmitDefaultValue:=False)> _
        Protected m_PrinterTypeId As Integer

        ' Public accessors
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                ' The three fields without a DataField tag still go through SetFieldValue with the
                ' property name as a literal, the same as the mapped fields.
                Me.SetFieldValue(Of Integer)(m_StateId, Value, "StateId")
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CompanyId, Value, "CompanyId")
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_LobId, Value, "LobId")
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_AgencyId, Value, "AgencyId")
            End Set
        End Property

        Public Property AccountId() As String
            Get
                Return m_AccountId
            End Get
            Set(ByVal Value As String)
                ' String setters let the type argument be inferred from the field and store the
                ' value as given, blanks included. Normalization happens only in the serialization
                ' hooks below.
                Me.SetFieldValue(m_AccountId, Value, "AccountId")
            End Set
        End Property

        Public Property UserId() As String
            Get
                Return m_UserId
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_UserId, Value, "UserId")
            End Set
        End Property

        Public Property OriginalAddress() As String
            Get
                Return m_OriginalAddress
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_OriginalAddress, Value, "OriginalAddress")
            End Set
        End Property

        Public Property ContractNumber() As String
            Get
                Return m_ContractNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_ContractNumber, Value, "ContractNumber")
            End Set
        End Property

        Public Property TransactionCount() As String
            Get
                Return m_TransactionCount
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_TransactionCount, Value, "TransactionCount")
            End Set
        End Property

        Public Property MessageCount() As String
            Get
                Return m_MessageCount
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_MessageCount, Value, "MessageCount")
            End Set
        End Property

        Public Property NodeId() As String
            Get
                Return m_NodeId
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_NodeId, Value, "NodeId")
            End Set
        End Property

        Public Property MVRAccountNumber() As String
            Get
                Return m_MVRAccountNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_MVRAccountNumber, Value, "MVRAccountNumber")
            End Set
        End Property

        Public Property MVRAccountSuffix() As String
            Get
                Return m_MVRAccountSuffix
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_MVRAccountSuffix, Value, "MVRAccountSuffix")
            End Set
        End Property

        Public Property ClueAccountNumber() As String
            Get
                Return m_ClueAccountNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_ClueAccountNumber, Value, "ClueAccountNumber")
            End Set
        End Property

        Public Property ClueAccountSuffix() As String
            Get
                Return m_ClueAccountSuffix
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_ClueAccountSuffix, Value, "ClueAccountSuffix")
            End Set
        End Property

        Public Property Upload() As Boolean
            Get
                Return m_Upload
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_Upload, Value, "Upload")
            End Set
        End Property

        Public Property Download() As Boolean
            Get
                Return m_Download
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_Download, Value, "Download")
            End Set
        End Property

        Public Property DataConversion() As Boolean
            Get
                Return m_DataConversion
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_DataConversion, Value, "DataConversion")
            End Set
        End Property

        Public Property PrinterTypeId() As Integer
            Get
                Return m_PrinterTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_PrinterTypeId, Value, "PrinterTypeId")
            End Set
        End Property

        '-------------------------------------------------------------------------------------------------------------
        ' Serialization events
        '-------------------------------------------------------------------------------------------------------------
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Sets each blank or whitespace-only string to Nothing before writing so
            ' EmitDefaultValue False omits it. Example: a ContractNumber of " " and a NodeId of ""
            ' are both left out, while " 42" is written unchanged because it holds a non-space
            ' character.
            If String.IsNullOrWhiteSpace(m_AccountId) Then
                m_AccountId = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_UserId) Then
                m_UserId = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_OriginalAddress) Then
                m_OriginalAddress = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ContractNumber) Then
                m_ContractNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_TransactionCount) Then
                m_TransactionCount = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_MessageCount) Then
                m_MessageCount = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_NodeId) Then
                m_NodeId = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_MVRAccountNumber) Then
                m_MVRAccountNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_MVRAccountSuffix) Then
                m_MVRAccountSuffix = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ClueAccountNumber) Then
                m_ClueAccountNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ClueAccountSuffix) Then
                m_ClueAccountSuffix = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, this puts String.Empty into all eleven strings where they are
            ' Nothing. It also covers strings that were Nothing before the write because they were
            ' never set. Whitespace that was removed is not brought back.
            If m_AccountId Is Nothing Then
                m_AccountId = String.Empty
            End If

            If m_UserId Is Nothing Then
                m_UserId = String.Empty
            End If

            If m_OriginalAddress Is Nothing Then
                m_OriginalAddress = String.Empty
            End If

            If m_ContractNumber Is Nothing Then
                m_ContractNumber = String.Empty
            End If

            If m_TransactionCount Is Nothing Then
                m_TransactionCount = String.Empty
            End If

            If m_MessageCount Is Nothing Then
                m_MessageCount = String.Empty
            End If

            If m_NodeId Is Nothing Then
                m_NodeId = String.Empty
            End If

            If m_MVRAccountNumber Is Nothing Then
                m_MVRAccountNumber = String.Empty
            End If

            If m_MVRAccountSuffix Is Nothing Then
                m_MVRAccountSuffix = String.Empty
            End If

            If m_ClueAccountNumber Is Nothing Then
                m_ClueAccountNumber = String.Empty
            End If

            If m_ClueAccountSuffix Is Nothing Then
                m_ClueAccountSuffix = String.Empty
            End If

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' String fields absent from the payload come in as Nothing, and this converts each of
            ' the eleven to String.Empty. The ids and flags need no such pass, because their
            ' defaults equal the values that were omitted.
            If m_AccountId Is Nothing Then
                m_AccountId = String.Empty
            End If

            If m_UserId Is Nothing Then
                m_UserId = String.Empty
            End If

            If m_OriginalAddress Is Nothing Then
                m_OriginalAddress = String.Empty
            End If

            If m_ContractNumber Is Nothing Then
                m_ContractNumber = String.Empty
            End If

            If m_TransactionCount Is Nothing Then
                m_TransactionCount = String.Empty
            End If

            If m_MessageCount Is Nothing Then
                m_MessageCount = String.Empty
            End If

            If m_NodeId Is Nothing Then
                m_NodeId = String.Empty
            End If

            If m_MVRAccountNumber Is Nothing Then
                m_MVRAccountNumber = String.Empty
            End If

            If m_MVRAccountSuffix Is Nothing Then
                m_MVRAccountSuffix = String.Empty
            End If

            If m_ClueAccountNumber Is Nothing Then
                m_ClueAccountNumber = String.Empty
            End If

            If m_ClueAccountSuffix Is Nothing Then
                m_ClueAccountSuffix = String.Empty
            End If

        End Sub

    End Class ' Class AgencyInterfaceInfo

End Namespace
