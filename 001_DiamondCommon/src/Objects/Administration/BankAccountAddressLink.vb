' Links a bank account to an address, keyed by the bank account, address and name-address source
' ids. It carries an Address and a Name object as serializable children. Both children are created
' empty on first read, and both are registered in a lazily built Children collection through
' getter and setter delegates. Code walking Children therefore reaches them through the same
' properties callers use.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

    ''' <summary>
    ''' The DataTable attribute names three key columns together. One bank account can link to
    ''' several addresses, each told apart by address id and source id.
    ''' </summary>
    <Serializable(),
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     DataTable("connection_company", "BankAccountAddressLink", "", "bankaccount_id", "address_id", "nameaddresssource_id")>
    Public Class BankAccountAddressLink : Inherits Entity

        <DataField("bankaccount_id"), _
           DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> _
       Protected m_BankAccountId As Integer

        <DataField("address_id"), _
           DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
       Protected m_AddressId As Integer

        <DataField("nameaddresssource_id"), _
          DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
      Protected m_NameAddressSourceId As Integer

        ''' <summary>
        ''' This member has no DataField, so it is not a table column. Its contract name is
        ''' BankAccountAddressLink, not BankAccountAddress, and the serialized data uses that name.
        ''' </summary>
        <DataMember(Name:="BankAccountAddressLink", EmitDefaultValue:=False)>
        Protected m_BankAccountAddress As Address

        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Protected m_BankAccountName As Name

        ''' <summary>
        ''' The child container is excluded from serialization, so it is Nothing after
        ''' deserialization and is rebuilt on the next read of Children.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of BankAccountAddressLink)      ' Container of child objects

#Region " Public Properties "

        Public Property BankAccountId As Integer
            Get
                Return m_BankAccountId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_BankAccountId, Value, "BankAccountId", True)
            End Set
        End Property

        Public Property AddressId As Integer
            Get
                Return m_AddressId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_AddressId, Value, "AddressId", True)
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get

            Set(ByVal Value As Integer)
                SetFieldValue(m_NameAddressSourceId, Value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property BankAccountAddress As Address
            Get
                ' Reading the property never returns Nothing: an empty Address is created and
                ' ResetIsChanged is called on it right after construction.
                If m_BankAccountAddress Is Nothing Then
                    m_BankAccountAddress = New Address
                    m_BankAccountAddress.ResetIsChanged()
                End If
                Return m_BankAccountAddress
            End Get

            Set(ByVal Value As Address)
                ' Unlike the integer setters, the object setters pass False as the last argument
                ' to SetFieldValue.
                SetFieldValue(m_BankAccountAddress, Value, "BankAccountAddress", False)
            End Set
        End Property

        Public Property BankAccountName As Name
            Get
                If m_BankAccountName Is Nothing Then
                    m_BankAccountName = New Name
                    m_BankAccountName.ResetIsChanged()
                End If
                Return m_BankAccountName
            End Get

            Set(ByVal Value As Name)
                SetFieldValue(m_BankAccountName, Value, "BankAccountName", False)
            End Set
        End Property


        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' The typed container wraps the base class's Children, so children registered
                    ' by the base remain in the collection alongside these two.
                    m_Children = New Children(Of BankAccountAddressLink)(MyBase.Children)
                    ' Each child is registered with a name plus getter and setter lambdas. The
                    ' getter goes through the property, so walking the children creates an empty
                    ' Address or Name if none was set.
                    m_Children.Add(Of Address)("BankAccountAddress", _
                                            Function(x) x.BankAccountAddress, _
                                            Sub(x, y) x.BankAccountAddress = y)
                    m_Children.Add(Of Name)("BankAccountName", _
                                            Function(x) x.BankAccountName, _
                                            Sub(x, y) x.BankAccountName = y)
                End If

                Return m_Children
            End Get
        End Property

#End Region


    End Class

End Namespace
