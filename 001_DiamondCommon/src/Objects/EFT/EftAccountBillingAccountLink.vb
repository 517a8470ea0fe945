' Ties an EFT account to a billing account. It stores a billing account id and the linked
' EftAccount object, and exposes that object as a named child through Children. EftAccountId reads
' through the linked account's AccountId, while its setter writes a separate field.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Connection_Company.DCE.EFT

Namespace Objects.EFT
    ''' <summary>
    ''' Contains information that ties an EFT account to a billing account
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "EftAccountBillingAccountLink", Nothing, "eftaccount_id", "billingaccount_id"), DataFieldMissing("added_date")> <Serializable()>
	Public Class EftAccountBillingAccountLink
		Inherits InsTableObject

#Region "Private Members"

		<NonSerialized()> _
		Private m_Children As Children(Of EftAccountBillingAccountLink)

#End Region

#Region "Properties"

		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False), DataField("billingaccount_id")> _
		Protected m_BillingAccountId As Integer

		<DataMember(Name:="EftAccount", EmitDefaultValue:=False)> _
		Private m_EftAccount As EftAccount
		''' <summary>
		''' When no account is held, a new EftAccount is created and ResetIsChanged is called on it
		''' before it is stored and returned. The setter passes False to SetFieldValue, as the
		''' Children registration does for this child.
		''' </summary>
		Public Property EftAccount As EftAccount
			Get
				If m_EftAccount Is Nothing Then
					m_EftAccount = New EftAccount
					m_EftAccount.ResetIsChanged()
				End If
				Return m_EftAccount
			End Get
			Set(value As EftAccount)
				MyBase.SetFieldValue(Me.m_EftAccount, value, "EftAccount", False)
			End Set
		End Property

		<DataMember(Name:="EftAccountId", EmitDefaultValue:=False), DataField("eftaccount_id")> _
		Private m_EftAccountId As Integer
		''' <summary>
		''' The getter returns the linked account's AccountId converted with CType, reading the
		''' m_EftAccount field directly rather than the EftAccount property. The setter stores into
		''' m_EftAccountId, which the getter does not read.
		''' </summary>
		Public Property EftAccountId As Integer
			Get
				Return CType(Me.m_EftAccount.AccountId, Integer)
			End Get
			Set(value As Integer)
				MyBase.SetFieldValue(Me.m_EftAccountId, value, "EftAccountId", True)
			End Set
		End Property


		Public Property BillingAccountId() As Integer
			Get
				Return Me.m_BillingAccountId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(Me.m_BillingAccountId, Value, "BillingAccountId", True)
			End Set
		End Property

		''' <summary>
		''' Cached after the first read. m_Children is NonSerialized, so a deserialized instance
		''' rebuilds it on demand around the base Children.
		''' </summary>
		Public Overrides ReadOnly Property Children As Children
			Get
				If Me.m_Children Is Nothing Then
					Me.m_Children = New Children(Of EftAccountBillingAccountLink)(MyBase.Children)
					Me.m_Children.Add(Of EftAccount)("EftAccount", Function(x) x.EftAccount, Sub(x, y) x.EftAccount = y)
				End If
				Return Me.m_Children
			End Get
		End Property


#End Region

	End Class
End Namespace
