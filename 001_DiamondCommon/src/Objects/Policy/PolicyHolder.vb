' Holds a policy's holder record with two addresses: the inherited Address and an extra
' PhysicalAddress that is serialized under that name. PhysicalAddress writes go through the base
' SetFieldValue helper, and Children lazily extends the base child collection with a getter and
' setter pair for it.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    <Serializable()> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <DataTable("connection_company", Nothing, Nothing, New String() {"policy_id", "policyimage_num"})> <Entity("policyimagenamelink", "policyimageaddresslink", "policyimagephonelink", "policyimageemaillink", True, False, True, True, False)> Public Class PolicyHolder
        Inherits InsPolicyEntity

        <DataMember(Name:="PhysicalAddress", EmitDefaultValue:=False)> _
        Private m_PhysicalAddress As Address

        ''' <summary>
        ''' NonSerialized, so after deserialization this is Nothing and Children rebuilds it on
        ''' first access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of PolicyHolder)
        
		''' <summary>
		''' The setter assigns the inherited field directly rather than through SetFieldValue.
		''' </summary>
		Public Overrides Property Address As Address
            Get
                Return m_Address
            End Get
            Set(ByVal Value As Address)
                m_Address = Value
            End Set
        End Property

        <LinkTable("PolicyImageAddressLink", New String() {"policy_id", "policyimage_num", "nameaddresssource_id"}, New String() {"address_id", "added_date", "pcadded_date", "last_modified_date"})> _
        Public Property PhysicalAddress As Address
            Get
                Return Me.m_PhysicalAddress
            End Get
            Set(ByVal Value As Address)
                Me.SetFieldValue(Of Address)(Me.m_PhysicalAddress, Value, "PhysicalAddress", False)
            End Set
        End Property

        Public Overrides ReadOnly Property Children As Children
            Get

                ' Built once and cached, so the base children are captured only on the first call.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of PolicyHolder)(MyBase.Children)
                    ' Registers PhysicalAddress by name so generic code can read and replace it
                    ' through the collection.
                    m_Children.Add(Of Address)("PhysicalAddress", Function(x) x.PhysicalAddress, Sub(x, y) x.PhysicalAddress = y)
                End If

                Return m_Children
            End Get

        End Property


    End Class
End Namespace
