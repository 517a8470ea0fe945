' Represents a trustee on a policy image, keyed by policy, image, trustee number and trust number,
' with a display number, a package part number and linked name, address, phone and email records.
' The trustee number doubles as the unit number for the unit-number interface, and two functions
' report it by property name and by column name. Every reference-typed property creates an empty
' value on first read, so its getter never returns Nothing. The Children property registers the
' four linked members by name, with getter and setter delegates, on top of the base class's
' children.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable(), KnownType(GetType(Coverage)), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "Trustee", "", New String() {"policy_id", "policyimage_num", "trustee_num", "trust_num"})>
    Partial Public Class Trustee
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithDisplayNum
        Implements Interfaces.IPDetObjWithUnitNum

        ''' <summary>
        ''' Held as an IdValue and exposed through UnitNum; there is no TrusteeNum property, though
        ''' the data member and the column use that name.
        ''' </summary>
        <DataField("trustee_num")>
        <DataMember(Name:="TrusteeNum", EmitDefaultValue:=False)>
        Protected m_TrusteeNum As IdValue

        <DataField("trust_num")>
        <DataMember(Name:="TrustNum", EmitDefaultValue:=False)>
        Protected m_TrustNum As Integer

        <DataField("display_num")>
        <DataMember(Name:="TrusteeDisplayNum", EmitDefaultValue:=False)>
        Protected m_TrusteeDisplayNum As Integer

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Both strings match the names on m_TrusteeNum's attributes and the name UnitNum's setter
        ''' passes to SetFieldValue, so a rename has to change all of these together.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "TrusteeNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "trustee_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Creates an empty IdValue on first read so callers never see Nothing; unlike Name
                ' and Address below, this value is not passed through ResetIsChanged.
                If (m_TrusteeNum Is Nothing) Then
                    m_TrusteeNum = New IdValue
                End If

                Return m_TrusteeNum
            End Get
            Set(ByVal value As IdValue)
                ' The value goes to SetFieldValue under "TrusteeNum", the name
                ' ParentUnitNumPropertyName returns, not under UnitNum.
                SetFieldValue(m_TrusteeNum, value, "TrusteeNum", True)
            End Set
        End Property

        Public Property TrustNum As Integer
            Get
                Return m_TrustNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TrustNum, value, NameOf(TrustNum), True)
            End Set
        End Property

        Public Overridable Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_TrusteeDisplayNum
            End Get
            Set(ByVal value As Integer)
                ' The name handed over is "TrusteeDisplayNum", the data member name, rather than
                ' DisplayNum.
                SetFieldValue(m_TrusteeDisplayNum, value, "TrusteeDisplayNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, NameOf(PackagePartNum), True)
            End Set
        End Property

        ''' <summary>
        ''' With NonSerialized and no DataMember, the cached registry is not written; after a read
        ''' it is Nothing and the Children getter rebuilds it.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Trustee)

        ''' <summary>
        ''' Name, Address, Phones and Emails have data members but no DataField. Instead, each
        ''' LinkTable attribute names a link table keyed by policy, image, trustee number and the
        ''' linked record's id, plus three further columns.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Protected m_Name As Name
        <LinkTable("TrusteeNameLink", New String() {"policy_id", "policyimage_num", "trustee_num", "name_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date"})>
        Public Property Name As Name
            Get
                ' A default Name is made on first read and ResetIsChanged is called on it, so
                ' merely reading the property hands out an object whose own changed state has been
                ' reset.
                If m_Name Is Nothing Then
                    m_Name = New Name()
                    m_Name.ResetIsChanged()
                End If

                Return m_Name
            End Get
            Set(ByVal value As Name)
                SetFieldValue(m_Name, value, "Name", False)
            End Set
        End Property

        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Protected m_Address As Address
        <DataMember(Name:="Emails", EmitDefaultValue:=False)>
        Protected m_Emails As InsCollection(Of Email)
        <DataMember(Name:="Phones", EmitDefaultValue:=False)>
        Protected m_Phones As InsCollection(Of Phone)
        <LinkTable("TrusteeAddressLink", New String() {"policy_id", "policyimage_num", "trustee_num", "address_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date"})>
        Public Property Address As Address
            Get
                If m_Address Is Nothing Then
                    m_Address = New Address()
                    m_Address.ResetIsChanged()
                End If

                Return m_Address
            End Get
            Set(ByVal value As Address)
                SetFieldValue(m_Address, value, "Address", False)
            End Set
        End Property

        <LinkTable("TrusteePhoneLink", New String() {"policy_id", "policyimage_num", "trustee_num", "phone_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date"})>
        Public Property Phones() As InsCollection(Of Phone)
            Get
                ' Collections are created on first read without a SetFieldValue call, so a fresh
                ' trustee yields an empty Phones or Emails collection rather than Nothing.
                If m_Phones Is Nothing Then
                    m_Phones = New InsCollection(Of Phone)
                End If
                Return m_Phones
            End Get
            Set(ByVal value As InsCollection(Of Phone))
                SetFieldValue(m_Phones, value, "Phones", False)
            End Set
        End Property

        <LinkTable("TrusteeEmailLink", New String() {"policy_id", "policyimage_num", "trustee_num", "email_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date"})>
        Public Property Emails() As InsCollection(Of Email)
            Get
                If m_Emails Is Nothing Then
                    m_Emails = New InsCollection(Of Email)
                End If
                Return m_Emails
            End Get
            Set(ByVal value As InsCollection(Of Email))
                SetFieldValue(m_Emails, value, "Emails", False)
            End Set
        End Property

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once per instance, the registry wraps the base class's children and adds
                ' one entry per linked member. Each entry's getter and setter lambdas go through
                ' the public properties, so reaching a child this way also triggers the lazy
                ' creation above.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of Trustee)(MyBase.Children)

                    m_Children.Add(Of Name)(NameOf(Name), Function(x) x.Name, Sub(x, y) x.Name = y)
                    m_Children.Add(Of Address)(NameOf(Address), Function(x) x.Address, Sub(x, y) x.Address = y)
                    m_Children.Add(Of InsCollection(Of Phone))(NameOf(Phones), Function(x) x.Phones, Sub(x, y) x.Phones = y)
                    m_Children.Add(Of InsCollection(Of Email))(NameOf(Emails), Function(x) x.Emails, Sub(x, y) x.Emails = y)
                End If

                Return m_Children
            End Get
        End Property

#Region "Serialization"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region

        Public Sub New()
            MyBase.New()
            ' Setting both collections back to Nothing after the base constructor leaves their
            ' creation to the Phones and Emails getters on first use.
            m_Phones = Nothing
            m_Emails = Nothing
        End Sub
    End Class
End Namespace
