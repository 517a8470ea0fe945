' The Client entity holds a client's key, a few policy-related column values, and related objects
' carried for data-contract transfer: a second name, contacts, a physical address, client data,
' billing accounts, and card and EFT token collections. Every setter goes through the inherited
' SetFieldValue. Several getters create an empty value on first read, so callers can use them
' without a null check. The Children property registers four of the related members by name, each
' with getter and setter delegates, in a collection layered over the base class's children. Three
' serialization callbacks turn a blank external auto policy number into Nothing just before
' writing, and back into an empty string after writing and after reading.
#Region " Option Statements "

Option Explicit On
Option Infer Off
Option Strict On

#End Region

#Region " Imports "

Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Binding

#End Region

Namespace Objects

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Definition("Client object")> _
    <KnownType(GetType(Enums.StatusCode))> _
    <KnownType(GetType(Contact))> _
    <DataLoader("Connection_Company", "Client")> _
    <DataTable("connection_company", "Client", "client_id", New String() {"client_id"})> _
    <Entity("clientnamelink", "clientaddresslink", "clientphonelink", "clientemaillink", True, False, True, True, False)> _
    Public Class Client

        Inherits Entity

#Region " Fields "

        ''' <summary>
        ''' Has a DataMember but no DataField attribute, unlike the id and policy columns below. The
        ''' Name2 setter stamps any instance it stores with the Client2 name source.
        ''' </summary>
        <DataMember(Name:="Name2", EmitDefaultValue:=False)> _
        Private m_Name2 As Client2

        <DataField("client_id")> _
        <DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
        Protected m_ClientId As IdValue

        ''' <summary>
        ''' Because EmitDefaultValue is False, a value of 0 here is left out of the serialized
        ''' output, and so is False for the Boolean below. Either one reads back as the type
        ''' default.
        ''' </summary>
        <DataField("policysequence")> _
        <DataMember(Name:="PolicySequence", EmitDefaultValue:=False)> _
        Protected m_PolicySequence As Integer

        <DataField("apply_renewal_package_credit")> _
        <DataMember(Name:="ApplyRenewalPackageCredit", EmitDefaultValue:=False)> _
        Protected m_ApplyRenewalPackageCredit As Boolean

        ''' <summary>
        ''' This field has no initializer, so it is Nothing on a new Client until a setter or one of
        ''' the serialization callbacks below replaces it.
        ''' </summary>
        <DataField("external_commercial_auto_policy_number")> _
        <DataMember(Name:="ExternalCommercialAutoPolicyNumber", EmitDefaultValue:=False)> _
        Protected m_ExternalCommercialAutoPolicyNumber As String

        ''' <summary>
        ''' There is no DataField here. The column mapping for this value is declared instead by the
        ''' LinkTable attribute on the PhysicalAddress property.
        ''' </summary>
        <DataMember(Name:="PhysicalAddress", EmitDefaultValue:=False)> _
        Private m_PhysicalAddress As Address

        <DataMember(Name:="ClientData", EmitDefaultValue:=False)> _
        Protected m_ClientData As ClientData

        ' use NonSerialized(), because same collection is also stored in base.Children
        ' if it is the same object, we would get an error during serialization - two copies of the object
        <NonSerialized()> _
        Private m_Children As Children(Of Client)

#End Region

#Region " Public Properties "

        Public Property Name2() As Client2
            Get
                ' Both statements after Then belong to the single-line If. ResetIsChanged
                ' therefore runs only on the freshly created instance, never on one assigned
                ' through the setter.
                If m_Name2 Is Nothing Then _
                m_Name2 = New Client2() : m_Name2.ResetIsChanged()
                Return m_Name2
            End Get
            Set(ByVal Value As Client2)
                SetFieldValue(m_Name2, Value, "Name2")
                ' The source id is stamped after SetFieldValue and read back from the field, so it
                ' applies to whatever the field now holds. Assigning Nothing skips the stamp.
                If m_Name2 IsNot Nothing Then
                    m_Name2.NameAddressSourceId = Enums.NameAddressSource.Client2
                End If
            End Set
        End Property

        ''' <summary>
        ''' This getter never returns Nothing: an empty IdValue is created and kept in the field on
        ''' first read.
        ''' </summary>
        Public Overridable Overloads Property ClientId() As IdValue
            Get
                If m_ClientId Is Nothing Then m_ClientId = New IdValue
                Return m_ClientId
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_ClientId, Value, "ClientId", True)
            End Set
        End Property

        Public Property PolicySequence() As Integer
            Get
                Return m_PolicySequence
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicySequence, value, "PolicySequence", True)
            End Set
        End Property

        Public Property ApplyRenewalPackageCredit() As Boolean
            Get
                Return m_ApplyRenewalPackageCredit
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ApplyRenewalPackageCredit, value, "ApplyRenewalPackageCredit", True)
            End Set
        End Property

        Public Property ExternalCommercialAutoPolicyNumber() As String
            Get
                Return m_ExternalCommercialAutoPolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ExternalCommercialAutoPolicyNumber, value, "ExternalCommercialAutoPolicyNumber", True)
            End Set
        End Property

        <DataMember(Name:="Contacts", EmitDefaultValue:=False)>
        Protected m_Contacts As InsCollection(Of Contact)

        ''' <summary>
        ''' The getter never returns Nothing; it creates an empty collection on first read.
        ''' </summary>
        Public Overloads Property Contacts() As InsCollection(Of Contact)
            Get
                If m_Contacts Is Nothing Then m_Contacts = New InsCollection(Of Contact)
                Return m_Contacts
            End Get
            Set(ByVal Value As InsCollection(Of Contact))
                SetFieldValue(m_Contacts, Value, "Contacts")
            End Set
        End Property

        ''' <summary>
        ''' The LinkTable attribute maps this property to rows of ClientAddressLink keyed by
        ''' client_id and nameaddresssource_id. Those rows carry address_id and the three date
        ''' columns.
        ''' </summary>
        <LinkTable("ClientAddressLink", New String() {"client_id", "nameaddresssource_id"}, New String() {"address_id", "added_date", "pcadded_date", "last_modified_date"})> _
        Public Property PhysicalAddress() As Address
            Get
                ' Unlike Name2 and Contacts, no default is created here, so this getter can return
                ' Nothing.
                Return m_PhysicalAddress
            End Get
            Set(ByVal value As Address)
                SetFieldValue(m_PhysicalAddress, value, "PhysicalAddress")
            End Set
        End Property

        Public Property ClientData() As ClientData
            Get
                Return m_ClientData
            End Get
            Set(ByVal Value As ClientData)
                SetFieldValue(m_ClientData, Value, "ClientData")
            End Set
        End Property

        <DataMember(Name:="BillingAccounts", EmitDefaultValue:=False)>
        Protected m_BillingAccounts As InsCollection(Of Billing.BillingAccount)

        Public Property BillingAccounts() As InsCollection(Of Billing.BillingAccount)
            Get
                ' This getter can return Nothing. BillingAccounts is not created on first read,
                ' unlike the two token collections below.
                Return m_BillingAccounts
            End Get
            Set(ByVal value As InsCollection(Of Billing.BillingAccount))
                SetFieldValue(m_BillingAccounts, value, "BillingAccounts")
            End Set
        End Property

        <DataMember(Name:="CreditCardTokenData", EmitDefaultValue:=False)>
        Protected m_CreditCardTokenData As InsCollection(Of CreditCard.CreditCardTokenData)

        Public Property CreditCardTokenData() As InsCollection(Of CreditCard.CreditCardTokenData)
            Get
                ' The token collections follow the same rule as Contacts: an empty collection is
                ' created and kept on first read.
                If m_CreditCardTokenData Is Nothing Then
                    m_CreditCardTokenData = New InsCollection(Of CreditCard.CreditCardTokenData)
                End If
                Return m_CreditCardTokenData
            End Get
            Set(ByVal value As InsCollection(Of CreditCard.CreditCardTokenData))
                SetFieldValue(m_CreditCardTokenData, value, "CreditCardTokenData")
            End Set
        End Property

        <DataMember(Name:="EFTTokenData", EmitDefaultValue:=False)>
        Protected m_EFTTokenData As InsCollection(Of EFT.EFTTokenData)

        Public Property EFTTokenData() As InsCollection(Of EFT.EFTTokenData)
            Get
                If m_EFTTokenData Is Nothing Then
                    m_EFTTokenData = New InsCollection(Of EFT.EFTTokenData)
                End If
                Return m_EFTTokenData
            End Get
            Set(ByVal value As InsCollection(Of EFT.EFTTokenData))
                SetFieldValue(m_EFTTokenData, value, "EFTTokenData")
            End Set
        End Property

        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' The wrapper is built over MyBase.Children on first read and cached in
                    ' m_Children. Every later read returns the same object, so the four entries
                    ' are registered only once.
                    m_Children = New Children(Of Client)(MyBase.Children)
                    ' add to BOTH children collections,
                    ' so that Children(Of Client) works with OnSaveRecursive
                    ' and so that Children(PropertyName) works too
                    m_Children.Add( _
                        "Name2", _
                        Function(x) x.Name2, _
                        Sub(x, y) x.Name2 = y _
                        )
                    ' Each entry pairs a property name with a getter and a setter delegate. The
                    ' getters call the public properties, so reaching Name2 or Contacts through
                    ' these entries creates them on demand, while PhysicalAddress and
                    ' BillingAccounts can come back as Nothing.
                    m_Children.Add( _
                      "Contacts", _
                      Function(x) x.Contacts, _
                      Sub(x, y) x.Contacts = y _
                      )
                    m_Children.Add( _
                       "PhysicalAddress", _
                       Function(x) x.PhysicalAddress, _
                       Sub(x, y) x.PhysicalAddress = y _
                       )
                    ' Only these four members are registered. ClientData, CreditCardTokenData and
                    ' EFTTokenData are not listed among the children here.
                    m_Children.Add( _
                        "BillingAccounts", _
                        Function(x) x.BillingAccounts, _
                        Sub(x, y) x.BillingAccounts = y _
                        )
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " Methods "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' This runs just before writing. String.IsNullOrWhiteSpace treats Nothing, empty text
            ' and whitespace-only text alike, so each becomes Nothing, and with EmitDefaultValue
            ' False the member is then omitted from the output.
            If String.IsNullOrWhiteSpace(m_ExternalCommercialAutoPolicyNumber) Then
                m_ExternalCommercialAutoPolicyNumber = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores the in-memory value after writing. A value such as three spaces therefore
            ' ends up as an empty string, not its original whitespace, once the object has been
            ' serialized.
            If m_ExternalCommercialAutoPolicyNumber Is Nothing Then
                m_ExternalCommercialAutoPolicyNumber = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A payload without this member leaves the field Nothing, because deserialization does
            ' not run the constructor. This gives readers an empty string instead.
            If m_ExternalCommercialAutoPolicyNumber Is Nothing Then
                m_ExternalCommercialAutoPolicyNumber = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
