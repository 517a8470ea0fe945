' Marks a class with the names of the link tables for its name, address, phone and email records,
' along with five Boolean flags. The public constructor fixes all values when the attribute is
' applied, and read-write properties expose each one; nothing in the class checks or combines
' them.
Namespace Attributes
	''' <summary>
	''' Contains the table names for the different records linked to policy
	''' </summary>
	<Serializable, AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
	Public Class EntityAttribute
		Inherits Attribute

		''' <summary>
		''' The four table names are stored exactly as given, so Nothing or an empty string passes
		''' straight through to whatever reads them.
		''' </summary>
		Private m_NameLinkTable As String
		Private m_AddressLinkTable As String
		Private m_PhoneLinkTable As String
		Private m_EmailLinkTable As String
		''' <summary>
		''' The flags hold only what the constructor or setters give them, and the constructor
		''' defaults three of them to True and the last two to False.
		''' </summary>
		Private m_NameAddressSourceSpecified As Boolean
		Private m_DetailStatusSpecified As Boolean
		Private m_PhoneTypeSpecified As Boolean
		Private m_EmailTypeSpecified As Boolean
		Private m_PackagePartNumSpecified As Boolean

        ''' <summary>
        ''' Kept private so the attribute cannot be applied without the four table names.
        ''' </summary>
        Private Sub New()
            'do not allow calls to this default constructor
        End Sub

        ''' <summary>
        ''' Only the four table names are required; for example Entity(a, b, c, d) gives
        ''' NameAddressSourceSpecified, PhoneTypeSpecified and EmailTypeSpecified True and
        ''' DetailStatusSpecified and PackagePartNumSpecified False.
        ''' </summary>
        Public Sub New(ByVal nameLinkTable As String, ByVal addressLinkTable As String, ByVal phoneLinkTable As String, ByVal emailLinkTable As String, Optional ByVal nameAddressSourceSpecified As Boolean = True, Optional ByVal detailStatusSpecified As Boolean = False,
                       Optional ByVal phoneTypeSpecified As Boolean = True, Optional ByVal emailtypeSpecified As Boolean = True, Optional ByVal packagePartNumSpecified As Boolean = False)
            m_NameLinkTable = nameLinkTable
			m_AddressLinkTable = addressLinkTable
			m_PhoneLinkTable = phoneLinkTable
			m_EmailLinkTable = emailLinkTable
			m_NameAddressSourceSpecified = nameAddressSourceSpecified
			m_DetailStatusSpecified = detailStatusSpecified
			m_PhoneTypeSpecified = phoneTypeSpecified
			m_EmailTypeSpecified = emailtypeSpecified
			m_PackagePartNumSpecified = packagePartNumSpecified
		End Sub

		''' <summary>
		''' Every property has a public setter, so any value can also be passed as a named argument
		''' where the attribute is applied.
		''' </summary>
		Public Property NameLinkTable() As String
			Get
				Return m_NameLinkTable
			End Get
			Set(ByVal value As String)
				m_NameLinkTable = value
			End Set
		End Property

		Public Property DetailStatusSpecified() As Boolean
			Get
				Return m_DetailStatusSpecified
			End Get
			Set(ByVal value As Boolean)
				m_DetailStatusSpecified = value
			End Set
		End Property

		Public Property AddressLinkTable() As String
			Get
				Return m_AddressLinkTable
			End Get
			Set(ByVal value As String)
				m_AddressLinkTable = value
			End Set
		End Property

		Public Property PhoneLinkTable() As String
			Get
				Return m_PhoneLinkTable
			End Get
			Set(ByVal value As String)
				m_PhoneLinkTable = value
			End Set
		End Property

		Public Property EmailLinkTable() As String
			Get
				Return m_EmailLinkTable
			End Get
			Set(ByVal value As String)
				m_EmailLinkTable = value
			End Set
		End Property

		Public Property NameAddressSourceSpecified() As Boolean
			Get
				Return m_NameAddressSourceSpecified
			End Get
			Set(ByVal value As Boolean)
				m_NameAddressSourceSpecified = value
			End Set
		End Property
		Public Property PhoneTypeSpecified() As Boolean
			Get
				Return m_PhoneTypeSpecified
			End Get
			Set(ByVal value As Boolean)
				m_PhoneTypeSpecified = value
			End Set
		End Property
		Public Property EmailTypeSpecified() As Boolean
			Get
				Return m_EmailTypeSpecified
			End Get
			Set(ByVal value As Boolean)
				m_EmailTypeSpecified = value
			End Set
		End Property
		Public Property PackagePartNumSpecified() As Boolean
			Get
				Return m_PackagePartNumSpecified
			End Get
			Set(ByVal value As Boolean)
				m_PackagePartNumSpecified = value
			End Set
		End Property
	End Class
End Namespace
