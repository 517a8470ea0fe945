' Represents a third-party designee on a policy, keyed by policy, image and designee number, with
' a name, an address, phones and emails attached through link tables. UnitNum and DisplayNum
' expose the designee number and display number fields under interface names, and the two
' ParentUnitNum functions report the property and column that hold that same designee number. Each
' child getter creates an empty object or collection on first read, and Name and Address call
' ResetIsChanged on the new instance before returning it. The Children property builds a cached
' registry of those four children, each with getter and setter lambdas, on top of the base class's
' Children. The serialization hooks are empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces


Namespace Objects.Policy
    <Serializable()> _
    <KnownType(GetType(Coverage))> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "ThirdPartyDesignee", "", "policy_id", "policyimage_num", "thirdpartydesignee_num")> _
    Partial Public Class ThirdPartyDesignee
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithDisplayNum, IPDetObjWithUnitNum

        ''' <summary>
        ''' Phones and Emails start as Nothing, so with EmitDefaultValue:=False they are absent from
        ''' serialized output until a getter has created an empty collection.
        ''' </summary>
        Public Sub New()
            m_Phones = Nothing
            m_Emails = Nothing
        End Sub

        ''' <summary>
        ''' This name matches the name UnitNum passes to SetFieldValue, and the column returned
        ''' below matches the DataField on m_ThirdPartyDesigneeNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "ThirdPartyDesigneeNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "thirdpartydesignee_num"
        End Function

        ''' <summary>
        ''' Left empty, so any parent data passed in is ignored and no field on this object changes.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' UnitNum reads and writes m_ThirdPartyDesigneeNum but reports changes as
        ''' "ThirdPartyDesigneeNum", not "UnitNum".
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If (m_ThirdPartyDesigneeNum Is Nothing) Then m_ThirdPartyDesigneeNum = New IdValue
                Return m_ThirdPartyDesigneeNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_ThirdPartyDesigneeNum, Value, "ThirdPartyDesigneeNum", True)
            End Set
        End Property

        ''' <summary>
        ''' DisplayNum is stored separately from UnitNum, in the display_num column, so the two
        ''' numbers can differ.
        ''' </summary>
        Public Overridable Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_ThirdPartyDesigneeDisplayNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_ThirdPartyDesigneeDisplayNum, Value, "ThirdPartyDesigneeDisplayNum", True)
            End Set
        End Property

        Public Property ThirdPartyDesigneeTypeId() As Short
            Get
                Return m_ThirdPartyDesigneeTypeId
            End Get
            Set(ByVal Value As Short)
                ' Only this setter returns early when the value is unchanged. For example,
                ' assigning 3 when the field already holds 3 skips SetFieldValue entirely.
                If (Value = m_ThirdPartyDesigneeTypeId) Then Exit Property
                SetFieldValue(m_ThirdPartyDesigneeTypeId, Value, "ThirdPartyDesigneeTypeId", True)
            End Set
        End Property

        <LinkTable("ThirdPartyDesigneeNameLink", New String() {"policy_id", "policyimage_num", "thirdpartydesignee_num", "name_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date"})> _
        Public Property Name() As Name
            Get
                ' ResetIsChanged is called on the freshly created Name before it is returned, and
                ' the field is assigned directly, without SetFieldValue.
                If (m_Name Is Nothing) Then
                    m_Name = New Name
                    m_Name.ResetIsChanged()
                End If
                Return m_Name
            End Get
            Set(ByVal Value As Name)
                SetFieldValue(m_Name, Value, "Name", False)
            End Set
        End Property

        <LinkTable("ThirdPartyDesigneeAddressLink", New String() {"policy_id", "policyimage_num", "thirdpartydesignee_num", "address_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date"})> _
        Public Property [Address]() As Address
            Get
                If (m_Address Is Nothing) Then
                    m_Address = New Address
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(ByVal Value As Address)
                SetFieldValue(m_Address, Value, "Address", False)
            End Set
        End Property

        <LinkTable("ThirdPartyDesigneePhoneLink", New String() {"policy_id", "policyimage_num", "thirdpartydesignee_num", "phone_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date"})> _
        Public Property Phones() As InsCollection(Of Phone)
            Get
                ' Only the collections are created lazily here; unlike Name and Address, they get
                ' no ResetIsChanged call.
                If (m_Phones Is Nothing) Then m_Phones = New InsCollection(Of Phone)
                Return m_Phones
            End Get
            Set(ByVal Value As InsCollection(Of Phone))
                SetFieldValue(m_Phones, Value, "Phones", False)
            End Set
        End Property

        <LinkTable("ThirdPartyDesigneeEmailLink", New String() {"policy_id", "policyimage_num", "thirdpartydesignee_num", "email_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date"})> _
        Public Property Emails() As InsCollection(Of Email)
            Get
                If (m_Emails Is Nothing) Then m_Emails = New InsCollection(Of Email)
                Return m_Emails
            End Get
            Set(ByVal Value As InsCollection(Of Email))
                SetFieldValue(m_Emails, Value, "Emails", False)
            End Set
        End Property

#End Region

#Region "Overridden Properties"
        ''' <summary>
        ''' The registry is built once per instance on first access and cached in m_Children.
        ''' Because that field is NonSerialized and is not a DataMember, a deserialized object
        ''' rebuilds the registry on demand.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of ThirdPartyDesignee)(MyBase.Children)
                    ' Each entry pairs a child name with a getter and a setter lambda, and the
                    ' setter goes through the property, so a replacement via the registry still
                    ' reaches SetFieldValue.
                    m_Children.Add(Of Name)("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                    m_Children.Add(Of InsCollection(Of Phone))("Phones", Function(x) x.Phones, Sub(x, y) x.Phones = y)
                    m_Children.Add(Of InsCollection(Of Email))("Emails", Function(x) x.Emails, Sub(x, y) x.Emails = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

#Region "Protected Fields"
        <DataField("thirdpartydesignee_num")> _
        <DataMember(EmitDefaultValue:=False, Name:="ThirdPartyDesigneeNum")> Protected m_ThirdPartyDesigneeNum As IdValue
        <DataField("display_num")> _
        <DataMember(EmitDefaultValue:=False, Name:="ThirdPartyDesigneeDisplayNum")> Protected m_ThirdPartyDesigneeDisplayNum As Integer
        <DataField("thirdpartydesigneetype_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ThirdPartyDesigneeTypeId")> Protected m_ThirdPartyDesigneeTypeId As Short
        ''' <summary>
        ''' Name and Address have no DataField column mapping. Their properties carry LinkTable
        ''' attributes instead, naming the link table and its key and extra columns.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Name")> Protected m_Name As Name
        <DataMember(EmitDefaultValue:=False, Name:="Address")> Protected m_Address As [Address]
        <NonSerialized()> Private m_Children As Children(Of ThirdPartyDesignee)
        <DataMember(Name:="Emails", EmitDefaultValue:=False)>
        Protected m_Emails As InsCollection(Of Email)
        <DataMember(Name:="Phones", EmitDefaultValue:=False)>
        Protected m_Phones As InsCollection(Of Phone)
#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' These callbacks do nothing. Unlike ProblemPolicyAccount, no field is normalized before
        ''' or after serialization.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

End Namespace
