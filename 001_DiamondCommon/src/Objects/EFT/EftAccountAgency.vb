' Links one EFT account to an agency and holds the full EftAccount object rather than only its id;
' the eftaccount_id column is attached to that object field. The Children property exposes
' EftAccount as a named child through getter and setter lambdas, and the list is built once and
' then cached.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.EFT
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<Serializable()>
	<DataTable("Connection_Company", "EftAccountAgencyLink", "", "eftaccount_id", "agency_id")>
	Public Class EftAccountAgency
		Inherits InsObject

#Region "Private Members"
		<NonSerialized()> _
		Private m_Children As Children(Of EftAccountAgency)
#End Region

#Region "Properties"
		''' <summary>
		''' Initialized to a new EftAccount, so the property returns an account unless Nothing is
		''' assigned. Its setter passes False to SetFieldValue, unlike the AgencyId setter.
		''' </summary>
		<DataField("eftaccount_id")>
		<DataMember(Name:="EftAccount", EmitDefaultValue:=False)>
		Private m_EftAccount As EftAccount = New EftAccount()
		Public Property EftAccount As EftAccount
			Get
				Return Me.m_EftAccount
			End Get
			Set(value As EftAccount)
				MyBase.SetFieldValue(Me.m_EftAccount, value, NameOf(Me.EftAccount), False)
			End Set
		End Property

		<DataField("agency_id")>
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
		Private m_AgencyId As Integer
		Public Property AgencyId As Integer
			Get
				Return Me.m_AgencyId
			End Get
			Set(value As Integer)
				MyBase.SetFieldValue(Me.m_AgencyId, value, NameOf(Me.AgencyId), True)
			End Set
		End Property

		''' <summary>
		''' Built on first access around the base Children. The cache is NonSerialized, so after
		''' binary deserialization it is rebuilt on the next read.
		''' </summary>
		Public Overrides ReadOnly Property Children As Children
			Get
				If Me.m_Children Is Nothing Then
					Me.m_Children = New Children(Of EftAccountAgency)(MyBase.Children)
					Me.m_Children.Add(Of EftAccount)(NameOf(Me.EftAccount), Function(x) x.EftAccount, Sub(x, y) x.EftAccount = y)
				End If
				Return Me.m_Children
			End Get
		End Property
#End Region

	End Class
End Namespace
