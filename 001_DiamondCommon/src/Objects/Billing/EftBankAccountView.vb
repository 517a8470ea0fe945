' Maps one row of the vEftBankAccount view, loaded through the assp_Eft_BankAccount_Load
' procedure, joining a bank account to its company, state, line of business and EFT group details.
' Every setter goes through the inherited SetFieldValue with the property name. Three
' serialization callbacks share the string fields. Before writing, blank strings become Nothing so
' EmitDefaultValue drops them. After writing, they go back to String.Empty, and after reading, any
' member absent from the payload becomes String.Empty. So once the object has been serialized or
' deserialized, code using it sees empty strings rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing

    ''' <summary>
    ''' View (vEftBankAccount) providing an enhanced list of bank accounts 
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "vEftBankAccount", "assp_Eft_BankAccount_Load", -1)>
    Public Class EftBankAccountView
        Inherits InsObject

#Region " Property Field Declarations "

        ''' <summary>
        ''' Most string fields start as String.Empty so callers can test length without a null
        ''' check, and the serialization callbacks keep that true after a round trip.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String = String.Empty

        ''' <summary>
        ''' Integer ids with EmitDefaultValue False are omitted from the payload when 0 and read
        ''' back as 0, since that is the type default.
        ''' </summary>
        <DataField("bankaccount_id")>
        <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)>
        Private m_BankAccountId As Integer

        <DataField("companystatelob_id")>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer

        <DataField("eftgroup_id")>
        <DataMember(Name:="EftGroupId", EmitDefaultValue:=False)>
        Private m_EftGroupId As Integer

        ''' <summary>
        ''' Held as a Byte, so only group type ids from 0 to 255 can be represented.
        ''' </summary>
        <DataField("eftgrouptype_id")>
        <DataMember(Name:="EftGroupTypeId", EmitDefaultValue:=False)>
        Private m_EftGroupTypeId As Byte

        ''' <summary>
        ''' Account and routing numbers are kept as strings, so leading zeros survive. A
        ''' whitespace-only value is blanked to empty by the serialization callbacks, not preserved.
        ''' </summary>
        <DataField("account_number")>
        <DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
        Private m_AccountNumber As String = String.Empty

        <DataField("routing_number")>
        <DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)>
        Private m_RoutingNumber As String = String.Empty

        <DataField("eft_code")>
        <DataMember(Name:="EftCode", EmitDefaultValue:=False)>
        Private m_EftCode As String = String.Empty

        <DataField("company_name")>
        <DataMember(Name:="CompanyName", EmitDefaultValue:=False)>
        Private m_CompanyName As String = String.Empty

        ''' <summary>
        ''' The federal tax id is text; PrecedingDigitTaxNum below is a separate integer column and
        ''' is not derived from it here.
        ''' </summary>
        <DataField("fedtaxid")>
        <DataMember(Name:="FederalTaxId", EmitDefaultValue:=False)>
        Private m_FederalTaxId As String = String.Empty

        <DataField("bank_name")>
        <DataMember(Name:="BankName", EmitDefaultValue:=False)>
        Private m_BankName As String = String.Empty

        <DataField("company_id")>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        <DataField("state")>
        <DataMember(Name:="State", EmitDefaultValue:=False)>
        Private m_State As String = String.Empty

        <DataField("lobname")>
        <DataMember(Name:="LobName", EmitDefaultValue:=False)>
        Private m_LobName As String = String.Empty

        ''' <summary>
        ''' An integer with EmitDefaultValue False, so 0 is omitted when serialized and reads back
        ''' as 0.
        ''' </summary>
        <DataField("precedingdigit_taxnum")>
        <DataMember(Name:="PrecedingDigitTaxNum", EmitDefaultValue:=False)>
        Private m_PrecedingDigitTaxNum As Integer

        ''' <summary>
        ''' Unlike the other strings, this field and CompanyIdentifier have no initializer and start
        ''' as Nothing. They become String.Empty only once a serialization callback has run or a
        ''' setter assigns one.
        ''' </summary>
        <DataField("immediate_origin")>
        <DataMember(Name:="ImmediateOrigin", EmitDefaultValue:=False)>
        Private m_ImmediateOrigin As String

        <DataField("company_identifier")>
        <DataMember(Name:="CompanyIdentifier", EmitDefaultValue:=False)>
        Private m_CompanyIdentifier As String


#End Region 'Property Field Declarations

#Region " Property Definitions "

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                ' Each setter passes its field, the new value and its own property name to
                ' SetFieldValue, so renaming a property means changing this string too.
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property BankAccountId As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_BankAccountId, value, "BankAccountId", True)
            End Set
        End Property

        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        Public Property EftGroupId As Integer
            Get
                Return m_EftGroupId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_EftGroupId, value, "EftGroupId", True)
            End Set
        End Property

        Public Property EftGroupTypeId As Byte
            Get
                Return m_EftGroupTypeId
            End Get
            Set(value As Byte)
                SetFieldValue(Of Byte)(m_EftGroupTypeId, value, "EftGroupTypeId", True)
            End Set
        End Property

        Public Property AccountNumber As String
            Get
                Return m_AccountNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AccountNumber, value, "AccountNumber", True)
            End Set
        End Property

        Public Property RoutingNumber As String
            Get
                Return m_RoutingNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_RoutingNumber, value, "RoutingNumber", True)
            End Set
        End Property

        Public Property EftCode As String
            Get
                Return m_EftCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_EftCode, value, "EftCode", True)
            End Set
        End Property

        Public Property CompanyName As String
            Get
                Return m_CompanyName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CompanyName, value, "CompanyName", True)
            End Set
        End Property

        Public Property FederalTaxId As String
            Get
                Return m_FederalTaxId
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FederalTaxId, value, "FederalTaxId", True)
            End Set
        End Property

        Public Property BankName As String
            Get
                Return m_BankName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_BankName, value, "BankName", True)
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property State As String
            Get
                Return m_State
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_State, value, "State", True)
            End Set
        End Property

        Public Property LobName As String
            Get
                Return m_LobName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LobName, value, "LobName", True)
            End Set
        End Property

        Public Property PrecedingDigitTaxNum As Integer
            Get
                Return m_PrecedingDigitTaxNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PrecedingDigitTaxNum, value, "PrecedingDigitTaxNum", True)
            End Set
        End Property

        ''' <summary>
        ''' May return Nothing on a freshly constructed object, since the field has no initializer,
        ''' so callers should not assume a non-null string before serialization.
        ''' </summary>
        Public Property ImmediateOrigin As String
            Get
                Return m_ImmediateOrigin
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ImmediateOrigin, value, "ImmediateOrigin", True)
            End Set
        End Property

        Public Property CompanyIdentifier As String
            Get
                Return m_CompanyIdentifier
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CompanyIdentifier, value, "CompanyIdentifier", True)
            End Set
        End Property

#End Region ' Property Definitions

#Region "Serialization methods"

        ''' <summary>
        ''' Runs just before serialization. IsNullOrWhiteSpace catches empty and whitespace-only
        ''' text alike, so a value such as three spaces is also set to Nothing and, because
        ''' EmitDefaultValue is False, omitted from the output.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'turn empty string to nothing string for string fields
            If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
            ' Every string field needs a line here and in both callbacks below. A string field
            ' left out would be written as an empty element instead of being omitted.
            If String.IsNullOrWhiteSpace(Me.m_AccountNumber) Then Me.m_AccountNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_RoutingNumber) Then Me.m_RoutingNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_EftCode) Then Me.m_EftCode = Nothing
            If String.IsNullOrWhiteSpace(Me.m_CompanyName) Then Me.m_CompanyName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_FederalTaxId) Then Me.m_FederalTaxId = Nothing
            If String.IsNullOrWhiteSpace(Me.m_BankName) Then Me.m_BankName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_State) Then Me.m_State = Nothing
            If String.IsNullOrWhiteSpace(Me.m_LobName) Then Me.m_LobName = Nothing
            ' These two fields may already be Nothing from construction, and the test handles that
            ' case the same as empty.
            If String.IsNullOrWhiteSpace(Me.m_ImmediateOrigin) Then Me.m_ImmediateOrigin = Nothing
            If String.IsNullOrWhiteSpace(Me.m_CompanyIdentifier) Then Me.m_CompanyIdentifier = Nothing
        End Sub

        ''' <summary>
        ''' Runs after serialization finishes and undoes the blanking above, so the live object
        ''' again holds String.Empty. For a value of three spaces: it became Nothing before writing
        ''' and is now String.Empty, so the original whitespace is not restored.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'turn nothing string to emty string for string fields
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            If Me.m_AccountNumber Is Nothing Then Me.m_AccountNumber = String.Empty
            If Me.m_RoutingNumber Is Nothing Then Me.m_RoutingNumber = String.Empty
            If Me.m_EftCode Is Nothing Then Me.m_EftCode = String.Empty
            If Me.m_CompanyName Is Nothing Then Me.m_CompanyName = String.Empty
            If Me.m_FederalTaxId Is Nothing Then Me.m_FederalTaxId = String.Empty
            If Me.m_BankName Is Nothing Then Me.m_BankName = String.Empty
            If Me.m_State Is Nothing Then Me.m_State = String.Empty
            If Me.m_LobName Is Nothing Then Me.m_LobName = String.Empty
            ' ImmediateOrigin and CompanyIdentifier also leave this step as String.Empty, even if
            ' they were Nothing before serialization started.
            If Me.m_ImmediateOrigin Is Nothing Then Me.m_ImmediateOrigin = String.Empty
            If Me.m_CompanyIdentifier Is Nothing Then Me.m_CompanyIdentifier = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after deserialization. The DataContract serializer does not run field initializers,
        ''' so members omitted from the payload arrive as Nothing, and this step puts String.Empty
        ''' in their place, matching the default most string fields get at construction.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'turn nothing string to emty string for string fields
            If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
            ' Uses the same field list as the two callbacks above, so keep all three in step when
            ' adding or removing a string field.
            If Me.m_AccountNumber Is Nothing Then Me.m_AccountNumber = String.Empty
            If Me.m_RoutingNumber Is Nothing Then Me.m_RoutingNumber = String.Empty
            If Me.m_EftCode Is Nothing Then Me.m_EftCode = String.Empty
            If Me.m_CompanyName Is Nothing Then Me.m_CompanyName = String.Empty
            If Me.m_FederalTaxId Is Nothing Then Me.m_FederalTaxId = String.Empty
            If Me.m_BankName Is Nothing Then Me.m_BankName = String.Empty
            If Me.m_State Is Nothing Then Me.m_State = String.Empty
            If Me.m_LobName Is Nothing Then Me.m_LobName = String.Empty
            If Me.m_ImmediateOrigin Is Nothing Then Me.m_ImmediateOrigin = String.Empty
            If Me.m_CompanyIdentifier Is Nothing Then Me.m_CompanyIdentifier = String.Empty
        End Sub

#End Region 'Serialization methods

    End Class

End Namespace
