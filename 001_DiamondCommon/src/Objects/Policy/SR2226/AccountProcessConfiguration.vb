Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Process.SR2226

    ''' <summary>
    ''' Export settings for one SR2226 account, scoped to a company and optionally narrowed to a
    ''' state and line of business. The scoping rules are in Policy.SR2226.Extensions.Validate.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "SR2226AccountProcessConfig", "sr2226accountprocessconfig_id", {"sr2226accountprocessconfig_id"})>
    Public Class AccountProcessConfiguration
        Inherits InsTableObject

#Region " Fields "
        ''' <summary>
        ''' Key column, named in the DataTable attribute both as its third argument and in the key
        ''' list. It is held as an IdValue rather than an Integer. The getter creates an empty
        ''' IdValue on first read, so callers never see Nothing, and that read also makes the field
        ''' non-Nothing for serialization.
        ''' </summary>
        <DataField("sr2226accountprocessconfig_id"), DataMember(Name:="SR2226AccountProcessConfigurationId", EmitDefaultValue:=False)>
        Protected m_SR2226AccountProcessConfigurationId As IdValue

        ''' <summary>
        ''' Uses the same column name, sr2226account_id, as the key of AccountConfiguration. As an
        ''' Integer, 0 is omitted from the payload and reads back as 0.
        ''' </summary>
        <DataField("sr2226account_id"), DataMember(Name:="SR2226AccountId", EmitDefaultValue:=False)>
        Protected m_SR2226AccountId As Integer

        ''' <summary>
        ''' Carries a DataMember but, unlike the other fields here, no DataField attribute. So this
        ''' class does not tie it to a column of SR2226AccountProcessConfig, though it still travels
        ''' in the data contract.
        ''' </summary>
        <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_DetailStatusCodeId As Integer

        ''' <summary>
        ''' Like the other Integer fields, a CompanyId of 0 is omitted under EmitDefaultValue:=False
        ''' and reads back as 0.
        ''' </summary>
        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' A StateId or LobId of 0 is left out of the payload and reads back as 0, so a zero value
        ''' and an absent one cannot be told apart on the receiving side.
        ''' </summary>
        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        <DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

        ''' <summary>
        ''' This is the only text field, and therefore the only one handled by the three
        ''' serialization hooks below. Any new String field needs a line in each of them to keep the
        ''' same behaviour.
        ''' </summary>
        <DataField("explore_account_number"), DataMember(Name:="ExploreAccountNumber", EmitDefaultValue:=False)>
        Protected m_ExploreAccountNumber As String = String.Empty

#End Region

#Region " Properties "
        Public Property SR2226AccountProcessConfigurationId() As IdValue
            Get
                If m_SR2226AccountProcessConfigurationId Is Nothing Then m_SR2226AccountProcessConfigurationId = New IdValue()
                Return m_SR2226AccountProcessConfigurationId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_SR2226AccountProcessConfigurationId, value, "SR2226AccountProcessConfigurationId")
            End Set
        End Property

        Public Property SR2226AccountId() As Integer
            Get
                Return m_SR2226AccountId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SR2226AccountId, value, "SR2226AccountId")
            End Set
        End Property

        Public Property DetailStatusCodeId() As Integer
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DetailStatusCodeId, value, "DetailStatusCodeId")
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId")
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LobId, value, "LobId")
            End Set
        End Property

        Public Property ExploreAccountNumber() As String
            Get
                Return m_ExploreAccountNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExploreAccountNumber, value, "ExploreAccountNumber")
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Blank strings go out as Nothing, so EmitDefaultValue:=False leaves them out; they read back as "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: an ExploreAccountNumber of "   " is set to Nothing and not sent. After the
            ' call this object holds "", and the receiver also ends up with "".
            If String.IsNullOrWhiteSpace(m_ExploreAccountNumber) Then m_ExploreAccountNumber = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores "" on this object once writing is done, so serialization never leaves the
            ' getter returning Nothing.
            If m_ExploreAccountNumber Is Nothing Then m_ExploreAccountNumber = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Needed because the deserializer does not run the String.Empty initializer, so an
            ' omitted or explicitly null member would otherwise stay Nothing.
            If m_ExploreAccountNumber Is Nothing Then m_ExploreAccountNumber = String.Empty
        End Sub
#End Region
    End Class

End Namespace
