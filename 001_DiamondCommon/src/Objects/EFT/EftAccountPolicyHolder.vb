' Maps one row that ties an EFT account to a policy and a name/address source, and carries it
' through data-contract serialization. Scalar setters go through the inherited SetFieldValue. The
' nested EftAccount is reached through its property, and also by name through the Children
' registry. That nested object takes precedence over the stored account id once it exists.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.EFT
''' <summary>
''' The column list on DataTable repeats the three id columns that the DataField attributes map.
''' KnownType lets the data-contract serializer resolve the EftAccount member.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "EFTAccountDefaultLookup", Nothing, {"eftaccount_id", "policy_id", "nameaddresssource_id"}), KnownType(GetType(EftAccount))>
Public Class EftAccountPolicyHolder
    Inherits InsTableObject
    <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer
    <DataField("eftaccount_id"), DataMember(Name:="EftAccountId", EmitDefaultValue:=False)> _
    Private m_EftAccountId As Integer
    <DataField("nameaddresssource_id"), DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
    Private m_NameAddressSourceId As Integer
    <DataField("FinancialInstitution", True), DataMember(Name:="FinancialInstitution", EmitDefaultValue:=False)> _
    Private m_FinancialInstitution As String
    ''' <summary>
    ''' SaveAsDefault has no DataField, so it travels in serialized data but maps to no column.
    ''' </summary>
    <DataMember(Name:="SaveAsDefault", EmitDefaultValue:=False)> _
    Private m_SaveAsDefault As Boolean
    ''' <summary>
    ''' The nested account is serialized only. It has no DataField mapping of its own.
    ''' </summary>
    <DataMember(Name:="EftAccount", EmitDefaultValue:=False)> _
    Private m_EftAccount As EftAccount
    Public Property PolicyId As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PolicyId, value, "PolicyId", True)
        End Set
    End Property
    Public Property EftAccountId As Integer
        Get
            ' A nested account's AccountId wins over the stored id. For example, with a stored
            ' value of 5 and a nested AccountId of 9, this returns 9. The setter still writes only
            ' the stored field.
            If m_EftAccount Is Nothing Then
                Return m_EftAccountId
            End If
            Return CInt(m_EftAccount.AccountId)
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_EftAccountId, value, "EftAccountId", True)
        End Set
    End Property
    Public Property NameAddressSourceId As Integer
        Get
            Return m_NameAddressSourceId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_NameAddressSourceId, value, "NameAddressSourceId", True)
        End Set
    End Property
    Public Property FinancialInstitution As String
        Get
            Return m_FinancialInstitution
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_FinancialInstitution, value, "FinancialInstitution", True)
        End Set
    End Property
    Public Property SaveAsDefault As Boolean
        Get
            Return m_SaveAsDefault
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_SaveAsDefault, value, "SaveAsDefault", True)
        End Set
    End Property
    Public Property EftAccount As EftAccount
        Get
            ' Reading creates an empty account and clears its change flag, so a plain read does
            ' not count as an edit. After that read, EftAccountId reports the new account's
            ' AccountId instead of the stored id.
            If m_EftAccount Is Nothing Then
                m_EftAccount = New EftAccount()
                m_EftAccount.ResetIsChanged()
            End If

            Return m_EftAccount
        End Get
        Set(ByVal value As EftAccount)
            SetFieldValue(m_EftAccount, value, "EftAccount", False)
        End Set
    End Property
    ''' <summary>
    ''' Not serialized, so the registry is rebuilt on first access after deserialization.
    ''' </summary>
    <NonSerialized> _
    Private m_Children As Children(Of EftAccountPolicyHolder)

    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                ' Wraps the base registry so inherited children stay listed. The getter lambda
                ' goes through the property, so walking children creates the default account.
                m_Children = New Children(Of EftAccountPolicyHolder)(MyBase.Children)

                m_Children.Add(Of [EftAccount])("EftAccount", Function(x) x.EftAccount, Sub(x, y) x.EftAccount = y)
            End If

            Return m_Children
        End Get
    End Property
    Public Sub New()
    End Sub

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

End Class
End Namespace
