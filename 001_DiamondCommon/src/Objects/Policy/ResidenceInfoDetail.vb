' Holds one residence detail record for a policy: two numbering keys, years at the previous
' address, a source, a type, an address id and an embedded Address object. The attributes map the
' fields to table columns and to data contract names. Reads of the IdValue properties create an
' empty value on demand, and every setter goes through the base SetFieldValue. IsEmpty depends
' only on the years and the embedded address. Children exposes that address as a named child
' through getter and setter delegates.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    <Serializable()> _
     <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
     <DataTable("Connection_Company", "ResidenceInfoDetailAddressLink", "", "policy_id", "policyimage_num", "residenceinfo_num", "residenceinfodetail_num")> _
     <DataLoader("Connection_Company", "ResidenceInfoDetailAddressLink")> _
     Public Class ResidenceInfoDetail
        Inherits InsPolicyDetailTableObject


#Region " Private Member Variables "

        <DataField("residenceinfo_num")> _
        <DataMember(Name:="ResidenceInfoNum", EmitDefaultValue:=False)> _
        Protected m_ResidenceInfoNum As IdValue
        <DataField("residenceinfodetail_num")> _
                <DataMember(Name:="ResidenceInfoDetailNum", EmitDefaultValue:=False)> _
                Protected m_ResidenceInfoDetailNum As IdValue
        <DataField("years_at_previous_address")> _
        <DataMember(Name:="YearsAtPreviousAddress", EmitDefaultValue:=False)> _
        Protected m_YearsAtPreviousAddress As Integer
        <DataField("nameaddresssource_id")> _
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Protected m_NameAddressSourceId As NameAddressSource
        <DataField("residenceinfodetailtype_id")> _
        <DataMember(Name:="ResidenceInfoDetailTypeId", EmitDefaultValue:=False)> _
        Protected m_ResidenceInfoDetailTypeId As Integer
        <DataField("address_id")> _
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
        Protected m_AddressId As IdValue

        ''' <summary>
        ''' Unlike the fields above, this has no DataField attribute, so it is not mapped to a
        ''' column; it is reached through Children instead.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Protected m_Address As Address
#End Region

#Region " Public Properties "
        Public Overridable Property ResidenceInfoNum As IdValue
            Get
                ' This is created on first read, not through SetFieldValue, so callers never
                ' receive Nothing even when the value was never assigned.
                If m_ResidenceInfoNum Is Nothing Then m_ResidenceInfoNum = New IdValue()
                Return m_ResidenceInfoNum
            End Get
            Set(value As IdValue)
                ' Every setter passes the field by reference along with its property name, so all
                ' assignments share one base path instead of writing fields directly.
                SetFieldValue(m_ResidenceInfoNum, value, "ResidenceInfoNum", True)
            End Set
        End Property
        Public Overridable Property ResidenceInfoDetailNum As IdValue
            Get
                If m_ResidenceInfoDetailNum Is Nothing Then m_ResidenceInfoDetailNum = New IdValue()
                Return m_ResidenceInfoDetailNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ResidenceInfoDetailNum, value, "ResidenceInfoDetailNum", True)
            End Set
        End Property
        Public Property YearsAtPreviousAddress As Integer
            Get
                Return m_YearsAtPreviousAddress
            End Get
            Set(Value As Integer)
                SetFieldValue(m_YearsAtPreviousAddress, Value, "YearsAtPreviousAddress", True)
            End Set
        End Property
        Public Property NameAddressSourceId As NameAddressSource
            Get
                Return m_NameAddressSourceId
            End Get
            Set(Value As NameAddressSource)
                SetFieldValue(m_NameAddressSourceId, Value, "NameAddressSourceId", True)
            End Set
        End Property
        Public Property ResidenceInfoDetailTypeId As Integer
            Get
                Return m_ResidenceInfoDetailTypeId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ResidenceInfoDetailTypeId, Value, "ResidenceInfoDetailTypeId", True)
            End Set
        End Property
        Public Property AddressId As IdValue
            Get
                If m_AddressId Is Nothing Then m_AddressId = New IdValue()
                Return m_AddressId
            End Get
            Set(Value As IdValue)
                SetFieldValue(m_AddressId, Value, "AddressId", True)
            End Set
        End Property
        Public Property Address As Address
            Get
                ' This can return Nothing, unlike the IdValue getters, so callers must check it as
                ' HasResidenceInfoDetail does.
                Return m_Address
            End Get
            Set(value As Address)
                SetFieldValue(m_Address, value, "Address", True)
            End Set
        End Property

        Public Overrides ReadOnly Property IsEmpty As Boolean
            Get
                Return Not HasResidenceInfoDetail()
            End Get
        End Property

        Private Function HasResidenceInfoDetail() As Boolean
            ' Years 0 with no address gives empty; years 3 gives non-empty; years 0 with an
            ' address whose IsEmpty is False gives non-empty. The type, source and address id
            ' never count.
            Return (YearsAtPreviousAddress > 0) OrElse (Address IsNot Nothing AndAlso Not Address.IsEmpty)
        End Function


        ''' <summary>
        ''' Because this is excluded from serialization, it comes back as Nothing after
        ''' deserialization and the getter rebuilds it on the next access.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of ResidenceInfoDetail)
        Public Overrides ReadOnly Property Children As Diamond.Common.Objects.Children
            Get
                If m_Children Is Nothing Then
                    ' The collection is built on the base class's children, so it is created once
                    ' per instance.
                    m_Children = New Children(Of ResidenceInfoDetail)(MyBase.Children)
                    ' Both delegates go through the Address property, so a write made through the
                    ' child list also passes through SetFieldValue.
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)

                End If
                Return m_Children
            End Get
        End Property
#End Region

    End Class

End Namespace
