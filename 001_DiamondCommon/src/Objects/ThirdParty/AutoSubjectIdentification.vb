Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Subject record for a third-party auto lookup. Its seven child parts are created empty on
    ''' first read, and its Children list names each of them.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class AutoSubjectIdentification
        Inherits InsObject

#Region " Child Objects "
        ''' <value>
        ''' Child object of type <see cref="PersonalIdentification" />
        ''' Related XML elements are &lt;PersonalIdentification>.
        ''' The XPath to get it from XML is: "PersonalIdentification".
        ''' </value>
        <DataMember(Name:="PersonalIdentification", EmitDefaultValue:=False)> _
        Private m_PersonalIdentification As PersonalIdentification
        Public Property PersonalIdentification() As PersonalIdentification
            Get
                ' The getter never returns Nothing. A read stores an empty child in the field, and
                ' from then on EmitDefaultValue:=False no longer leaves that member out when the
                ' record is serialized. Reading a part just to test it therefore makes it appear
                ' in the output.
                If m_PersonalIdentification Is Nothing Then
                    m_PersonalIdentification = New PersonalIdentification()
                    ' ResetIsChanged is called on the fresh instance before it is returned. The
                    ' same step is needed in every getter below.
                    m_PersonalIdentification.ResetIsChanged()
                End If
                Return m_PersonalIdentification
            End Get
            Set(ByVal value As PersonalIdentification)
                ' The name passed here matches the DataMember name and the Children key. A rename
                ' must change all three together. Assigning Nothing empties the field, and the
                ' next read creates a new empty part.
                Me.SetFieldValue(Of PersonalIdentification)(m_PersonalIdentification, value, "PersonalIdentification", False)
            End Set
        End Property

        ''' <value>
        ''' Child object of type <see cref="UnitQuotebackInformation" />
        ''' Related XML elements are &lt;SubUnitQuotebackInfo>.
        ''' The XPath to get it from XML is: "SubUnitQuotebackInfo".
        ''' </value>
        <DataMember(Name:="SubUnitQuotebackInfo", EmitDefaultValue:=False)> _
        Private m_SubUnitQuotebackInfo As UnitQuotebackInformation
        Public Property SubUnitQuotebackInfo() As UnitQuotebackInformation
            Get
                If m_SubUnitQuotebackInfo Is Nothing Then
                    m_SubUnitQuotebackInfo = New UnitQuotebackInformation()
                    m_SubUnitQuotebackInfo.ResetIsChanged()
                End If
                Return m_SubUnitQuotebackInfo
            End Get
            Set(ByVal value As UnitQuotebackInformation)
                Me.SetFieldValue(Of UnitQuotebackInformation)(m_SubUnitQuotebackInfo, value, "SubUnitQuotebackInfo", False)
            End Set
        End Property

        ''' <value>
        ''' Child object of type <see cref="AddressLocationInformation" />
        ''' Related XML elements are &lt;CurrentAddress>.
        ''' The XPath to get it from XML is: "CurrentAddress".
        ''' </value>
        <DataMember(Name:="CurrentAddress", EmitDefaultValue:=False)> _
        Private m_CurrentAddress As AddressLocationInformation
        Public Property CurrentAddress() As AddressLocationInformation
            Get
                If m_CurrentAddress Is Nothing Then
                    m_CurrentAddress = New AddressLocationInformation()
                    m_CurrentAddress.ResetIsChanged()
                End If
                Return m_CurrentAddress
            End Get
            Set(ByVal value As AddressLocationInformation)
                Me.SetFieldValue(Of AddressLocationInformation)(m_CurrentAddress, value, "CurrentAddress", False)
            End Set
        End Property

        ''' <value>
        ''' Child object of type <see cref="AddressLocationInformation" />
        ''' Related XML elements are &lt;PriorAddress>.
        ''' The XPath to get it from XML is: "PriorAddress".
        ''' </value>
        <DataMember(Name:="PriorAddress", EmitDefaultValue:=False)> _
        Private m_PriorAddress As AddressLocationInformation
        ''' <summary>
        ''' PriorAddress has the same type as CurrentAddress, so only the property name and the
        ''' string keys tell them apart.
        ''' </summary>
        Public Property PriorAddress() As AddressLocationInformation
            Get
                If m_PriorAddress Is Nothing Then
                    m_PriorAddress = New AddressLocationInformation()
                    m_PriorAddress.ResetIsChanged()
                End If
                Return m_PriorAddress
            End Get
            Set(ByVal value As AddressLocationInformation)
                Me.SetFieldValue(Of AddressLocationInformation)(m_PriorAddress, value, "PriorAddress", False)
            End Set
        End Property

        ''' <value>
        ''' Child object of type <see cref="DriversLicenseInformation" />
        ''' Related XML elements are &lt;DriversLicenseInfo>.
        ''' The XPath to get it from XML is: "DriversLicenseInfo".
        ''' </value>
        <DataMember(Name:="DriversLicenseInfo", EmitDefaultValue:=False)> _
        Private m_DriversLicenseInfo As DriversLicenseInformation
        Public Property DriversLicenseInfo() As DriversLicenseInformation
            Get
                If m_DriversLicenseInfo Is Nothing Then
                    m_DriversLicenseInfo = New DriversLicenseInformation()
                    m_DriversLicenseInfo.ResetIsChanged()
                End If
                Return m_DriversLicenseInfo
            End Get
            Set(ByVal value As DriversLicenseInformation)
                Me.SetFieldValue(Of DriversLicenseInformation)(m_DriversLicenseInfo, value, "DriversLicenseInfo", False)
            End Set
        End Property

        ''' <value>
        ''' Child object of type <see cref="DriversLicenseInformation" />
        ''' Related XML elements are &lt;PriorDriversLicenseInfo>.
        ''' The XPath to get it from XML is: "PriorDriversLicenseInfo".
        ''' </value>
        <DataMember(Name:="PriorDriversLicenseInfo", EmitDefaultValue:=False)> _
        Private m_PriorDriversLicenseInfo As DriversLicenseInformation
        ''' <summary>
        ''' PriorDriversLicenseInfo has the same type as DriversLicenseInfo, so only the property
        ''' name and the string keys tell them apart.
        ''' </summary>
        Public Property PriorDriversLicenseInfo() As DriversLicenseInformation
            Get
                If m_PriorDriversLicenseInfo Is Nothing Then
                    m_PriorDriversLicenseInfo = New DriversLicenseInformation()
                    m_PriorDriversLicenseInfo.ResetIsChanged()
                End If
                Return m_PriorDriversLicenseInfo
            End Get
            Set(ByVal value As DriversLicenseInformation)
                Me.SetFieldValue(Of DriversLicenseInformation)(m_PriorDriversLicenseInfo, value, "PriorDriversLicenseInfo", False)
            End Set
        End Property

        ''' <value>
        ''' Child object of type <see cref="PolicyInformation" />
        ''' Related XML elements are &lt;PolicyInfo>.
        ''' The XPath to get it from XML is: "PolicyInfo".
        ''' </value>
        <DataMember(Name:="PolicyInfo", EmitDefaultValue:=False)> _
        Private m_PolicyInfo As PolicyInformation
        Public Property PolicyInfo() As PolicyInformation
            Get
                If m_PolicyInfo Is Nothing Then
                    m_PolicyInfo = New PolicyInformation()
                    m_PolicyInfo.ResetIsChanged()
                End If
                Return m_PolicyInfo
            End Get
            Set(ByVal value As PolicyInformation)
                Me.SetFieldValue(Of PolicyInformation)(m_PolicyInfo, value, "PolicyInfo", False)
            End Set
        End Property
#End Region

#Region " Children "
        ''' <summary>
        ''' This field has no DataMember and is NonSerialized, so neither formatter writes it. After
        ''' deserialization it is Nothing, and the list is rebuilt on the next read.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of AutoSubjectIdentification)
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    ' The list is built on top of MyBase.Children, so the children registered by
                    ' the base class remain in it.
                    m_Children = New Children(Of AutoSubjectIdentification)(MyBase.Children)
                    ' Each entry reads and writes through the public property, not the field.
                    ' Reading a child through this list creates it as the getter does, and writing
                    ' goes through SetFieldValue. The keys repeat the DataMember names, and a new
                    ' child part needs both a property and a line here.
                    m_Children.Add(Of PersonalIdentification)("PersonalIdentification", Function(x) x.PersonalIdentification, Sub(x, y) x.PersonalIdentification = y)
                    m_Children.Add(Of UnitQuotebackInformation)("SubUnitQuotebackInfo", Function(x) x.SubUnitQuotebackInfo, Sub(x, y) x.SubUnitQuotebackInfo = y)
                    m_Children.Add(Of AddressLocationInformation)("CurrentAddress", Function(x) x.CurrentAddress, Sub(x, y) x.CurrentAddress = y)
                    m_Children.Add(Of AddressLocationInformation)("PriorAddress", Function(x) x.PriorAddress, Sub(x, y) x.PriorAddress = y)
                    m_Children.Add(Of DriversLicenseInformation)("DriversLicenseInfo", Function(x) x.DriversLicenseInfo, Sub(x, y) x.DriversLicenseInfo = y)
                    m_Children.Add(Of DriversLicenseInformation)("PriorDriversLicenseInfo", Function(x) x.PriorDriversLicenseInfo, Sub(x, y) x.PriorDriversLicenseInfo = y)
                    m_Children.Add(Of PolicyInformation)("PolicyInfo", Function(x) x.PolicyInfo, Sub(x, y) x.PolicyInfo = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

    End Class

End Namespace
