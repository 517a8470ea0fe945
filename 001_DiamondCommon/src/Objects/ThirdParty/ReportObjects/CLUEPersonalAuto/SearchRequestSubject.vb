#Region " Imports "
Imports System
Imports System.Runtime.Serialization

#End Region

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalAuto

    ''' <summary>
    ''' Person searched in the request, with current and prior identity details. Every member is a
    ''' string that is empty when unset and is left out of the message when blank.
    ''' </summary>
    <Serializable(),
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class SearchRequestSubject
        Inherits InsObject

#Region " Private Variables "

        ''' <summary>
        ''' The name in each DataMember is the element name on the wire. Renaming a field keeps
        ''' messages compatible, but changing a name breaks them. With no Order set, members are
        ''' written in alphabetical order of these names.
        ''' </summary>
        <DataMember(name:="SubjectNumDscr", EmitDefaultValue:=False)> Private m_SubjectNumDscr As String = String.Empty
        ''' <summary>
        ''' Name is declared second but, by ordinal order of element names, is written seventh:
        ''' after AddressLine1, AddressLine2, Company, DriversLicenseNumber, DriversLicenseState and
        ''' LexisNexisIdentifier, and before PolicyNumber. SubjectNumDscr, declared first, is
        ''' written last, so reordering these declarations changes nothing in the message.
        ''' </summary>
        <DataMember(name:="Name", EmitDefaultValue:=False)> Private m_Name As String = String.Empty
        ''' <summary>
        ''' The current address is held as two free-text lines. There are no separate city, state or
        ''' postal code members, so any such detail travels inside these two strings.
        ''' </summary>
        <DataMember(name:="AddressLine1", EmitDefaultValue:=False)> Private m_AddressLine1 As String = String.Empty
        <DataMember(name:="AddressLine2", EmitDefaultValue:=False)> Private m_AddressLine2 As String = String.Empty
        <DataMember(name:="PolicyNumber", EmitDefaultValue:=False)> Private m_PolicyNumber As String = String.Empty
        <DataMember(name:="PolicyType", EmitDefaultValue:=False)> Private m_PolicyType As String = String.Empty
        <DataMember(name:="Company", EmitDefaultValue:=False)> Private m_Company As String = String.Empty
        ''' <summary>
        ''' The license number and its state are set and sent independently. Nothing here requires
        ''' both, so a message can carry a number with no state element, or the reverse.
        ''' </summary>
        <DataMember(name:="DriversLicenseNumber", EmitDefaultValue:=False)> Private m_DriversLicenseNumber As String = String.Empty
        <DataMember(name:="DriversLicenseState", EmitDefaultValue:=False)> Private m_DriversLicenseState As String = String.Empty
        ''' <summary>
        ''' Prior details mirror the current ones for address and license. Date of birth, gender and
        ''' tax number exist only in this prior form and have no current counterpart in this class.
        ''' </summary>
        <DataMember(name:="PriorAddressLine1", EmitDefaultValue:=False)> Private m_PriorAddressLine1 As String = String.Empty
        <DataMember(name:="PriorAddressLine2", EmitDefaultValue:=False)> Private m_PriorAddressLine2 As String = String.Empty
        ''' <summary>
        ''' The date of birth is kept as text and sent as given. Nothing here parses it or checks
        ''' its format.
        ''' </summary>
        <DataMember(name:="PriorDateOfBirth", EmitDefaultValue:=False)> Private m_PriorDateOfBirth As String = String.Empty
        ''' <summary>
        ''' Gender is free text, and no list of allowed values is checked here. Any non-blank value
        ''' the caller stores goes out unchanged.
        ''' </summary>
        <DataMember(name:="PriorGender", EmitDefaultValue:=False)> Private m_PriorGender As String = String.Empty
        <DataMember(name:="PriorTaxNumber", EmitDefaultValue:=False)> Private m_PriorTaxNumber As String = String.Empty
        <DataMember(name:="PriorDriversLicenseNumber", EmitDefaultValue:=False)> Private m_PriorDriversLicenseNumber As String = String.Empty
        <DataMember(name:="PriorDriversLicenseState", EmitDefaultValue:=False)> Private m_PriorDriversLicenseState As String = String.Empty
        ''' <summary>
        ''' This field is Protected, so derived classes can assign it directly and bypass the
        ''' property setter. The callbacks below still normalise it.
        ''' </summary>
        <DataMember(name:="LexisNexisIdentifier", EmitDefaultValue:=False)> Protected m_LexisNexisIdentifier As String = String.Empty

#End Region

#Region " Properties "

        ''' <summary>
        ''' Each of the seventeen properties follows one pattern. The getter returns the backing
        ''' field as stored, and the setter passes the field, the new value, the property name and
        ''' True to SetFieldValue. Whatever checks or side effects a change brings are decided
        ''' there, not in this class.
        ''' </summary>
        Public Property SubjectNumDscr() As String
            Get
                ' Outside serialization the field normally holds text. Between OnSerializing and
                ' OnSerialized, or after a write that threw, a blank field reads as Nothing, so a
                ' caller comparing with "" at those times gets False.
                Return m_SubjectNumDscr
            End Get
            Set(value As String)
                ' The name string is the property's own name spelled out, and here it also equals
                ' the DataMember name. The compiler does not check it, so a renamed property still
                ' passes the old text until this literal is edited.
                SetFieldValue(Of String)(m_SubjectNumDscr, value, "SubjectNumDscr", True)
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Name, value, "Name", True)
            End Set
        End Property

        Public Property AddressLine1() As String
            Get
                Return m_AddressLine1
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AddressLine1, value, "AddressLine1", True)
            End Set
        End Property

        Public Property AddressLine2() As String
            Get
                Return m_AddressLine2
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_AddressLine2, value, "AddressLine2", True)
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                ' Values are not trimmed on the way in or out. A policy number of " A12" keeps its
                ' leading space in the message; only a value that is entirely blank is dropped at
                ' write time.
                SetFieldValue(Of String)(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property PolicyType() As String
            Get
                Return m_PolicyType
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PolicyType, value, "PolicyType", True)
            End Set
        End Property

        Public Property Company() As String
            Get
                Return m_Company
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Company, value, "Company", True)
            End Set
        End Property

        Public Property DriversLicenseNumber() As String
            Get
                Return m_DriversLicenseNumber
            End Get
            Set(value As String)
                ' Only the number's own blankness decides whether it is sent, and the state field
                ' is handled separately, so the two can diverge in the message.
                SetFieldValue(Of String)(m_DriversLicenseNumber, value, "DriversLicenseNumber", True)
            End Set
        End Property

        Public Property DriversLicenseState() As String
            Get
                Return m_DriversLicenseState
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_DriversLicenseState, value, "DriversLicenseState", True)
            End Set
        End Property

        Public Property PriorAddressLine1() As String
            Get
                Return m_PriorAddressLine1
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PriorAddressLine1, value, "PriorAddressLine1", True)
            End Set
        End Property

        Public Property PriorAddressLine2() As String
            Get
                Return m_PriorAddressLine2
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PriorAddressLine2, value, "PriorAddressLine2", True)
            End Set
        End Property

        Public Property PriorDateOfBirth() As String
            Get
                Return m_PriorDateOfBirth
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PriorDateOfBirth, value, "PriorDateOfBirth", True)
            End Set
        End Property

        Public Property PriorGender() As String
            Get
                Return m_PriorGender
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PriorGender, value, "PriorGender", True)
            End Set
        End Property

        Public Property PriorTaxNumber() As String
            Get
                Return m_PriorTaxNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PriorTaxNumber, value, "PriorTaxNumber", True)
            End Set
        End Property

        Public Property PriorDriversLicenseNumber() As String
            Get
                Return m_PriorDriversLicenseNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PriorDriversLicenseNumber, value, "PriorDriversLicenseNumber", True)
            End Set
        End Property

        Public Property PriorDriversLicenseState() As String
            Get
                Return m_PriorDriversLicenseState
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_PriorDriversLicenseState, value, "PriorDriversLicenseState", True)
            End Set
        End Property

        Public Property LexisNexisIdentifier() As String
            Get
                ' Because the field is Protected, a derived class can store Nothing in it
                ' directly. The getter then returns Nothing until the next serialization callback
                ' replaces it with "".
                Return m_LexisNexisIdentifier
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_LexisNexisIdentifier, value, "LexisNexisIdentifier", True)
            End Set
        End Property

#End Region
#Region " Serialization "

#Region " OnSerializing "

        ''' <summary>
        ''' Runs before writing. Each blank or whitespace-only field is set to Nothing so that
        ''' EmitDefaultValue:=False drops its element. For example, an empty PriorTaxNumber produces
        ''' no PriorTaxNumber element at all. A new member needs a line here and in both methods
        ''' below.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' The fields are written directly rather than through the properties, so SetFieldValue
            ' is not called for these changes. The live object itself is altered for the length of
            ' the write, not a copy.
            If String.IsNullOrWhiteSpace(m_SubjectNumDscr) Then m_SubjectNumDscr = Nothing
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_AddressLine1) Then m_AddressLine1 = Nothing
            If String.IsNullOrWhiteSpace(m_AddressLine2) Then m_AddressLine2 = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyType) Then m_PolicyType = Nothing
            If String.IsNullOrWhiteSpace(m_Company) Then m_Company = Nothing
            If String.IsNullOrWhiteSpace(m_DriversLicenseNumber) Then m_DriversLicenseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_DriversLicenseState) Then m_DriversLicenseState = Nothing
            If String.IsNullOrWhiteSpace(m_PriorAddressLine1) Then m_PriorAddressLine1 = Nothing
            If String.IsNullOrWhiteSpace(m_PriorAddressLine2) Then m_PriorAddressLine2 = Nothing
            ' IsNullOrWhiteSpace also treats tabs and line breaks as blank. A PriorDateOfBirth
            ' holding only a tab is therefore set to Nothing and left out, the same as an empty
            ' one.
            If String.IsNullOrWhiteSpace(m_PriorDateOfBirth) Then m_PriorDateOfBirth = Nothing
            If String.IsNullOrWhiteSpace(m_PriorGender) Then m_PriorGender = Nothing
            If String.IsNullOrWhiteSpace(m_PriorTaxNumber) Then m_PriorTaxNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PriorDriversLicenseNumber) Then m_PriorDriversLicenseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PriorDriversLicenseState) Then m_PriorDriversLicenseState = Nothing
            ' Only fields declared in this class are cleared here. A derived class that adds its
            ' own data members has to normalise them in its own callbacks, since these lines never
            ' touch them.
            If String.IsNullOrWhiteSpace(m_LexisNexisIdentifier) Then m_LexisNexisIdentifier = Nothing

        End Sub

#End Region

#Region " OnSerialized "

        ''' <summary>
        ''' Runs after a successful write and turns the Nothing values back into empty text.
        ''' Whitespace is not restored, so a Name of "  " reads as "" afterwards. If the write
        ''' throws, this does not run and the blanked fields stay Nothing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' The test is Is Nothing rather than IsNullOrWhiteSpace, so a field that holds real
            ' text is left alone. Each line touches only its own field, so their order does not
            ' matter.
            If m_SubjectNumDscr Is Nothing Then m_SubjectNumDscr = String.Empty
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_AddressLine1 Is Nothing Then m_AddressLine1 = String.Empty
            If m_AddressLine2 Is Nothing Then m_AddressLine2 = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_PolicyType Is Nothing Then m_PolicyType = String.Empty
            If m_Company Is Nothing Then m_Company = String.Empty
            If m_DriversLicenseNumber Is Nothing Then m_DriversLicenseNumber = String.Empty
            If m_DriversLicenseState Is Nothing Then m_DriversLicenseState = String.Empty
            If m_PriorAddressLine1 Is Nothing Then m_PriorAddressLine1 = String.Empty
            If m_PriorAddressLine2 Is Nothing Then m_PriorAddressLine2 = String.Empty
            If m_PriorDateOfBirth Is Nothing Then m_PriorDateOfBirth = String.Empty
            If m_PriorGender Is Nothing Then m_PriorGender = String.Empty
            If m_PriorTaxNumber Is Nothing Then m_PriorTaxNumber = String.Empty
            If m_PriorDriversLicenseNumber Is Nothing Then m_PriorDriversLicenseNumber = String.Empty
            If m_PriorDriversLicenseState Is Nothing Then m_PriorDriversLicenseState = String.Empty
            If m_LexisNexisIdentifier Is Nothing Then m_LexisNexisIdentifier = String.Empty

        End Sub

#End Region

#Region " OnDeserialized "

        ''' <summary>
        ''' The serializer skips constructors and field initializers, so any element missing from
        ''' the message leaves its field Nothing. This sets it to empty text. A message with no
        ''' subject details still yields an object whose getters all return "".
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Only Nothing is replaced. Whitespace received in a message is kept, so a Name
            ' element of "  " reads back as "  " and is not cleared until the next write, when it
            ' is dropped.
            If m_SubjectNumDscr Is Nothing Then m_SubjectNumDscr = String.Empty
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_AddressLine1 Is Nothing Then m_AddressLine1 = String.Empty
            If m_AddressLine2 Is Nothing Then m_AddressLine2 = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_PolicyType Is Nothing Then m_PolicyType = String.Empty
            If m_Company Is Nothing Then m_Company = String.Empty
            If m_DriversLicenseNumber Is Nothing Then m_DriversLicenseNumber = String.Empty
            If m_DriversLicenseState Is Nothing Then m_DriversLicenseState = String.Empty
            If m_PriorAddressLine1 Is Nothing Then m_PriorAddressLine1 = String.Empty
            If m_PriorAddressLine2 Is Nothing Then m_PriorAddressLine2 = String.Empty
            If m_PriorDateOfBirth Is Nothing Then m_PriorDateOfBirth = String.Empty
            If m_PriorGender Is Nothing Then m_PriorGender = String.Empty
            If m_PriorTaxNumber Is Nothing Then m_PriorTaxNumber = String.Empty
            If m_PriorDriversLicenseNumber Is Nothing Then m_PriorDriversLicenseNumber = String.Empty
            If m_PriorDriversLicenseState Is Nothing Then m_PriorDriversLicenseState = String.Empty
            ' As on the write side, fields added by a derived class are not covered here and can
            ' stay Nothing after reading if their elements were absent.
            If m_LexisNexisIdentifier Is Nothing Then m_LexisNexisIdentifier = String.Empty

        End Sub

#End Region

#End Region

    End Class


End Namespace
