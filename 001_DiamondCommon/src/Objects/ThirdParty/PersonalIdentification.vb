Imports Diamond.Common.Utils
Imports Newtonsoft.Json

Namespace Objects.ThirdParty
    ''' <summary>Holds the personal identification information.</summary>
    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PersonalIdentification
        Inherits InsObject

#Region "Constructors"
        ''' <summary>Initializes a new instance of the <see cref="PersonalIdentification"/> class.</summary>
        Public Sub New()
            ' Field initializers run as part of this constructor, so a new instance starts with
            ' all 23 strings at String.Empty and all 7 Integers at 0. Deserialization bypasses
            ' this path, which is why OnDeserializedMethod has to restore the strings.
            MyBase.New()
        End Sub

#End Region


#Region "IsEmpty"
        ''' <summary>
        ''' True only when every field holds its unset value: strings Nothing or "", integers 0, and
        ''' BirthDate reporting IsEmpty. Strings are tested with IsNullOrEmpty, so a value of " "
        ''' makes the object non-empty even though OnSerializingMethod drops that value. A new field
        ''' must be checked here too, or an object holding only that field will report empty.
        ''' </summary>
        Public Function IsEmpty() As Boolean
            ' Each check can only return False, so the order of the checks does not change the
            ' result, and the method stops at the first field that holds a value. Example: with
            ' only SexId = 2 set, every string and every earlier Integer passes, and the method
            ' returns False at the SexId check.
            If Not String.IsNullOrEmpty(m_Classification) Then Return False
            ' DriverNum is text, so a value of "0" counts as set here, whereas the Integer fields
            ' treat 0 as unset.
            If Not String.IsNullOrEmpty(m_DriverNum) Then Return False
            ' Integer ids and numbers use 0 as "not set", with no separate flag, so a real value
            ' of 0 cannot be told apart from no value.
            If m_DisplayNum <> 0 Then Return False
            ' NameNum and NameId are tested separately, and either one being non-zero is enough to
            ' make the object non-empty.
            If m_NameNum <> 0 Then Return False
            If m_NameId <> 0 Then Return False
            ' DisplayName is tested on its own and is not compared with the separate name parts.
            ' An object can hold a DisplayName with all other name fields blank and still report
            ' non-empty.
            If Not String.IsNullOrEmpty(m_DisplayName) Then Return False
            If Not String.IsNullOrEmpty(m_PrefixName) Then Return False
            If Not String.IsNullOrEmpty(m_LastName) Then Return False
            If Not String.IsNullOrEmpty(m_FirstName) Then Return False
            If Not String.IsNullOrEmpty(m_MiddleName) Then Return False
            If Not String.IsNullOrEmpty(m_SuffixName) Then Return False
            ' Emptiness of the date is left to InsDateTime.IsEmpty rather than to a comparison
            ' with a particular date, so whatever that type treats as empty counts as unset here.
            If m_BirthDate.IsEmpty = False Then Return False
            If m_MaritalStatusId <> 0 Then Return False
            If m_SexId <> 0 Then Return False
            If m_NameAddressSourceId <> 0 Then Return False
            If m_RelationshipTypeId <> 0 Then Return False
            ' Relationship text and RelationshipTypeId are independent. Text with an id of 0, or
            ' an id with blank text, each makes the object non-empty.
            If Not String.IsNullOrEmpty(m_Relationship) Then Return False
            If Not String.IsNullOrEmpty(m_RelationshipDescription) Then Return False
            If Not String.IsNullOrEmpty(m_AddressAssociationIndicator) Then Return False
            ' The Fsi members are tested in the order Prefix, Last, First, Middle, Suffix, which
            ' differs from their declaration order. Because every check only returns False, the
            ' order has no effect.
            If Not String.IsNullOrEmpty(m_PrefixNameFsi) Then Return False
            If Not String.IsNullOrEmpty(m_LastNameFsi) Then Return False
            If Not String.IsNullOrEmpty(m_FirstNameFsi) Then Return False
            If Not String.IsNullOrEmpty(m_MiddleNameFsi) Then Return False
            If Not String.IsNullOrEmpty(m_SuffixNameFsi) Then Return False
            ' BirthDateFsi and SexIdFsi are plain strings, separate from the typed BirthDate and
            ' SexId, and are tested with IsNullOrEmpty like the other strings.
            If Not String.IsNullOrEmpty(m_BirthDateFsi) Then Return False
            If Not String.IsNullOrEmpty(m_SexIdFsi) Then Return False
            ' Any non-empty text counts, even formatting characters alone, so a value of "-" makes
            ' the object non-empty.
            If Not String.IsNullOrEmpty(m_SSN) Then Return False
            If Not String.IsNullOrEmpty(m_TaxNumberFsi) Then Return False
            If Not String.IsNullOrEmpty(m_PhoneAreaCodeFsi) Then Return False
            If Not String.IsNullOrEmpty(m_PhoneExchangeFsi) Then Return False
            ' Phone area code, exchange and number are three separate strings, and any one of them
            ' set is enough to return False.
            If Not String.IsNullOrEmpty(m_PhoneNumberFsi) Then Return False
            ' Reached only after all 31 checks pass: 23 strings Nothing or "", 7 Integers 0 and
            ' BirthDate empty.
            Return True
        End Function
#End Region
#Region "Const"
        ''' <summary>
        ''' Every member uses EmitDefaultValue:=False, so a member is left out only when it equals
        ''' its type's default: 0 for Integer, Nothing for String. String.Empty is not that default
        ''' and would be written. This is why the serializing callbacks swap blank strings for
        ''' Nothing and then back again.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Classification", EmitDefaultValue:=False)> _
        Private m_Classification As String = String.Empty
        ''' <summary>
        ''' Each DataMember Name equals the public property name, not the m_ field name. Changing a
        ''' Name changes the member name in the output, and data written under the old name will no
        ''' longer be read into this field.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DriverNum", EmitDefaultValue:=False)> _
        Private m_DriverNum As String = String.Empty
        ''' <summary>
        ''' No initializer is needed, because an Integer field starts at 0. That is both the unset
        ''' value used by IsEmpty and the default that EmitDefaultValue:=False omits.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DisplayNum", EmitDefaultValue:=False)> _
        Private m_DisplayNum As Integer
        <System.Runtime.Serialization.DataMember(Name:="NameNum", EmitDefaultValue:=False)> _
        Private m_NameNum As Integer
        <System.Runtime.Serialization.DataMember(Name:="NameId", EmitDefaultValue:=False)> _
        Private m_NameId As Integer
        ''' <summary>
        ''' DisplayName is stored next to the individual name parts and is not built from them
        ''' anywhere in this class.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Private m_DisplayName As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="PrefixName", EmitDefaultValue:=False)> _
        Private m_PrefixName As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="LastName", EmitDefaultValue:=False)> _
        Private m_LastName As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="FirstName", EmitDefaultValue:=False)> _
        Private m_FirstName As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="MiddleName", EmitDefaultValue:=False)> _
        Private m_MiddleName As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="SuffixName", EmitDefaultValue:=False)> _
        Private m_SuffixName As String = String.Empty
        ''' <summary>
        ''' BirthDate is the only member that is neither String nor Integer. The callbacks handle it
        ''' through InsDateTime's IsEmpty, SetToNothing, IsNothing and SetToEmpty instead of the
        ''' Nothing and String.Empty swap used for the strings.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="BirthDate", EmitDefaultValue:=False)> _
        Private m_BirthDate As InsDateTime
        <System.Runtime.Serialization.DataMember(Name:="MaritalStatusId", EmitDefaultValue:=False)> _
        Private m_MaritalStatusId As Integer
        ''' <summary>
        ''' SexId is an Integer code, while SexIdFsi is a separate string. The two are stored,
        ''' checked and serialized independently.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SexId", EmitDefaultValue:=False)> _
        Private m_SexId As Integer
        <System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Private m_NameAddressSourceId As Integer
        <System.Runtime.Serialization.DataMember(Name:="RelationshipTypeId", EmitDefaultValue:=False)> _
        Private m_RelationshipTypeId As Integer
        ''' <summary>
        ''' Relationship and RelationshipDescription are free text alongside the numeric
        ''' RelationshipTypeId, and all three are stored and serialized independently.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Relationship", EmitDefaultValue:=False)> _
        Private m_Relationship As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="RelationshipDescription", EmitDefaultValue:=False)> _
        Private m_RelationshipDescription As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="AddressAssociationIndicator", EmitDefaultValue:=False)> _
        Private m_AddressAssociationIndicator As String = String.Empty
        ''' <summary>
        ''' The Fsi strings are declared First, Middle, Last, Prefix, Suffix, and each of them takes
        ''' part in IsEmpty and in all three serialization callbacks.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FirstNameFsi", EmitDefaultValue:=False)> _
        Private m_FirstNameFsi As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="MiddleNameFsi", EmitDefaultValue:=False)> _
        Private m_MiddleNameFsi As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="LastNameFsi", EmitDefaultValue:=False)> _
        Private m_LastNameFsi As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="PrefixNameFsi", EmitDefaultValue:=False)> _
        Private m_PrefixNameFsi As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="SuffixNameFsi", EmitDefaultValue:=False)> _
        Private m_SuffixNameFsi As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="BirthDateFsi", EmitDefaultValue:=False)> _
        Private m_BirthDateFsi As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="SexIdFsi", EmitDefaultValue:=False)> _
        Private m_SexIdFsi As String = String.Empty
        ''' <summary>
        ''' SSN is an ordinary String member: the serializer writes a non-blank value like any other
        ''' string here and omits a blank one.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SSN", EmitDefaultValue:=False)> _
        Private m_SSN As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="TaxNumberFsi", EmitDefaultValue:=False)> _
        Private m_TaxNumberFsi As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="PhoneAreaCodeFsi", EmitDefaultValue:=False)> _
        Private m_PhoneAreaCodeFsi As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="PhoneExchangeFsi", EmitDefaultValue:=False)> _
        Private m_PhoneExchangeFsi As String = String.Empty
        <System.Runtime.Serialization.DataMember(Name:="PhoneNumberFsi", EmitDefaultValue:=False)> _
        Private m_PhoneNumberFsi As String = String.Empty

#End Region
#Region "Properties"
        ''' <summary>
        ''' Each setter passes its field and its own property name to SetFieldValue instead of
        ''' assigning the field directly. Keep the name string equal to the property name when
        ''' renaming.
        ''' </summary>
        Public Property Classification As String
            Get
                ' Returns the field as stored. After OnSerializedMethod or OnDeserializedMethod
                ' has run, a blank value reads as "" rather than Nothing.
                Return m_Classification
            End Get
            Set(value As String)
                ' The field changes only through this call, because the setter contains no other
                ' assignment. Anything done to the value therefore happens inside SetFieldValue.
                SetFieldValue(of String)(m_Classification, value, "Classification", True)
            End Set
        End Property
        Public Property DriverNum As String
            Get
                Return m_DriverNum
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_DriverNum, value, "DriverNum", True)
            End Set
        End Property
        Public Property DisplayNum As Integer
            Get
                Return m_DisplayNum
            End Get
            Set(value As Integer)
                ' Setting 0 makes DisplayNum indistinguishable from unset: IsEmpty ignores it and
                ' the serializer omits it.
                SetFieldValue(of Integer)(m_DisplayNum, value, "DisplayNum", True)
            End Set
        End Property
        Public Property NameNum As Integer
            Get
                Return m_NameNum
            End Get
            Set(value As Integer)
                SetFieldValue(of Integer)(m_NameNum, value, "NameNum", True)
            End Set
        End Property
        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(value As Integer)
                SetFieldValue(of Integer)(m_NameId, value, "NameId", True)
            End Set
        End Property
        Public Property DisplayName As String
            Get
                Return m_DisplayName
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_DisplayName, value, "DisplayName", True)
            End Set
        End Property
        Public Property PrefixName As String
            Get
                Return m_PrefixName
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_PrefixName, value, "PrefixName", True)
            End Set
        End Property
        Public Property LastName As String
            Get
                Return m_LastName
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_LastName, value, "LastName", True)
            End Set
        End Property
        Public Property FirstName As String
            Get
                Return m_FirstName
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_FirstName, value, "FirstName", True)
            End Set
        End Property
        Public Property MiddleName As String
            Get
                Return m_MiddleName
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_MiddleName, value, "MiddleName", True)
            End Set
        End Property
        Public Property SuffixName As String
            Get
                Return m_SuffixName
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_SuffixName, value, "SuffixName", True)
            End Set
        End Property
        Public Property BirthDate As InsDateTime
            Get
                Return m_BirthDate
            End Get
            Set(value As InsDateTime)
                ' Unlike the string fields, the callbacks never replace this value with Nothing or
                ' String.Empty. They only call SetToNothing and SetToEmpty on the stored
                ' InsDateTime.
                SetFieldValue(of InsDateTime)(m_BirthDate, value, "BirthDate", True)
            End Set
        End Property
        Public Property MaritalStatusId As Integer
            Get
                Return m_MaritalStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(of Integer)(m_MaritalStatusId, value, "MaritalStatusId", True)
            End Set
        End Property
        Public Property SexId As Integer
            Get
                Return m_SexId
            End Get
            Set(value As Integer)
                SetFieldValue(of Integer)(m_SexId, value, "SexId", True)
            End Set
        End Property
        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                SetFieldValue(of Integer)(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property
        Public Property RelationshipTypeId As Integer
            Get
                Return m_RelationshipTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(of Integer)(m_RelationshipTypeId, value, "RelationshipTypeId", True)
            End Set
        End Property
        Public Property Relationship As String
            Get
                Return m_Relationship
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_Relationship, value, "Relationship", True)
            End Set
        End Property
        Public Property RelationshipDescription As String
            Get
                Return m_RelationshipDescription
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_RelationshipDescription, value, "RelationshipDescription", True)
            End Set
        End Property
        Public Property AddressAssociationIndicator As String
            Get
                Return m_AddressAssociationIndicator
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_AddressAssociationIndicator, value, "AddressAssociationIndicator", True)
            End Set
        End Property
        Public Property FirstNameFsi As String
            Get
                Return m_FirstNameFsi
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_FirstNameFsi, value, "FirstNameFsi", True)
            End Set
        End Property
        Public Property MiddleNameFsi As String
            Get
                Return m_MiddleNameFsi
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_MiddleNameFsi, value, "MiddleNameFsi", True)
            End Set
        End Property
        Public Property LastNameFsi As String
            Get
                Return m_LastNameFsi
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_LastNameFsi, value, "LastNameFsi", True)
            End Set
        End Property
        Public Property PrefixNameFsi As String
            Get
                Return m_PrefixNameFsi
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_PrefixNameFsi, value, "PrefixNameFsi", True)
            End Set
        End Property
        Public Property SuffixNameFsi As String
            Get
                Return m_SuffixNameFsi
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_SuffixNameFsi, value, "SuffixNameFsi", True)
            End Set
        End Property
        Public Property BirthDateFsi As String
            Get
                Return m_BirthDateFsi
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_BirthDateFsi, value, "BirthDateFsi", True)
            End Set
        End Property
        Public Property SexIdFsi As String
            Get
                Return m_SexIdFsi
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_SexIdFsi, value, "SexIdFsi", True)
            End Set
        End Property
        Public Property SSN As String
            Get
                Return m_SSN
            End Get
            Set(value As String)
                ' This setter applies no format check of its own. Whatever text it is given is
                ' stored and, if not blank, serialized as is.
                SetFieldValue(of String)(m_SSN, value, "SSN", True)
            End Set
        End Property
        Public Property TaxNumberFsi As String
            Get
                Return m_TaxNumberFsi
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_TaxNumberFsi, value, "TaxNumberFsi", True)
            End Set
        End Property
        Public Property PhoneAreaCodeFsi As String
            Get
                Return m_PhoneAreaCodeFsi
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_PhoneAreaCodeFsi, value, "PhoneAreaCodeFsi", True)
            End Set
        End Property
        Public Property PhoneExchangeFsi As String
            Get
                Return m_PhoneExchangeFsi
            End Get
            Set(value As String)
                SetFieldValue(of String)(m_PhoneExchangeFsi, value, "PhoneExchangeFsi", True)
            End Set
        End Property
        Public Property PhoneNumberFsi As String
            Get
                Return m_PhoneNumberFsi
            End Get
            Set(value As String)
                ' A new string property needs entries in IsEmpty and in all three callbacks, as
                ' well as its own DataMember field, to behave like the existing ones.
                SetFieldValue(of String)(m_PhoneNumberFsi, value, "PhoneNumberFsi", True)
            End Set
        End Property
#End Region

#Region "OnSerialize"


        ''' <summary>
        ''' Runs just before the members are written. Blank or whitespace-only strings become
        ''' Nothing so that they are omitted from the output. For example, LastName = "   " is not
        ''' written, and after OnSerializedMethod this same object reads back LastName as "".
        ''' Whitespace-only values are therefore lost even in memory. Integer fields need no step
        ''' here, because 0 is already omitted.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Overloads Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Each step touches one field, so their order does not matter. Whitespace counts as
            ' blank here, unlike in IsEmpty, which treats only Nothing and "" as blank.
            If String.IsNullOrWhiteSpace(m_Classification) Then m_Classification = Nothing
            If String.IsNullOrWhiteSpace(m_DriverNum) Then m_DriverNum = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_PrefixName) Then m_PrefixName = Nothing
            ' Example: LastName = "X" is not blank and is left alone, while LastName = "" becomes
            ' Nothing and is not written.
            If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
            If String.IsNullOrWhiteSpace(m_FirstName) Then m_FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_MiddleName) Then m_MiddleName = Nothing
            If String.IsNullOrWhiteSpace(m_SuffixName) Then m_SuffixName = Nothing
            If String.IsNullOrWhiteSpace(m_Relationship) Then m_Relationship = Nothing
            If String.IsNullOrWhiteSpace(m_RelationshipDescription) Then m_RelationshipDescription = Nothing
            If String.IsNullOrWhiteSpace(m_AddressAssociationIndicator) Then m_AddressAssociationIndicator = Nothing
            ' The Fsi strings follow the same rule as the plain name fields, so a whitespace-only
            ' Fsi value is dropped on output too.
            If String.IsNullOrWhiteSpace(m_FirstNameFsi) Then m_FirstNameFsi = Nothing
            If String.IsNullOrWhiteSpace(m_MiddleNameFsi) Then m_MiddleNameFsi = Nothing
            If String.IsNullOrWhiteSpace(m_LastNameFsi) Then m_LastNameFsi = Nothing
            If String.IsNullOrWhiteSpace(m_PrefixNameFsi) Then m_PrefixNameFsi = Nothing
            If String.IsNullOrWhiteSpace(m_SuffixNameFsi) Then m_SuffixNameFsi = Nothing
            If String.IsNullOrWhiteSpace(m_BirthDateFsi) Then m_BirthDateFsi = Nothing
            If String.IsNullOrWhiteSpace(m_SexIdFsi) Then m_SexIdFsi = Nothing
            ' SSN follows the same rule: a blank value is omitted, and any other value is written
            ' unchanged.
            If String.IsNullOrWhiteSpace(m_SSN) Then m_SSN = Nothing
            If String.IsNullOrWhiteSpace(m_TaxNumberFsi) Then m_TaxNumberFsi = Nothing
            If String.IsNullOrWhiteSpace(m_PhoneAreaCodeFsi) Then m_PhoneAreaCodeFsi = Nothing
            If String.IsNullOrWhiteSpace(m_PhoneExchangeFsi) Then m_PhoneExchangeFsi = Nothing
            If String.IsNullOrWhiteSpace(m_PhoneNumberFsi) Then m_PhoneNumberFsi = Nothing
            ' An empty birth date is put into its IsNothing state. The two callbacks below reverse
            ' this with SetToEmpty.
            If m_BirthDate.IsEmpty() Then m_BirthDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes the Nothing values set by OnSerializingMethod, so callers
        ''' see String.Empty rather than Nothing. This field list must match OnSerializingMethod and
        ''' OnDeserializedMethod; a string left out here stays Nothing after the object has been
        ''' serialized.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized> _
        Friend Overloads Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' The serializer calls this only after the object has been written. If writing throws,
            ' this callback is not reached, and the blanked strings stay Nothing.
            If m_Classification Is Nothing Then m_Classification = String.Empty
            If m_DriverNum Is Nothing Then m_DriverNum = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_PrefixName Is Nothing Then m_PrefixName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_SuffixName Is Nothing Then m_SuffixName = String.Empty
            If m_Relationship Is Nothing Then m_Relationship = String.Empty
            If m_RelationshipDescription Is Nothing Then m_RelationshipDescription = String.Empty
            If m_AddressAssociationIndicator Is Nothing Then m_AddressAssociationIndicator = String.Empty
            If m_FirstNameFsi Is Nothing Then m_FirstNameFsi = String.Empty
            If m_MiddleNameFsi Is Nothing Then m_MiddleNameFsi = String.Empty
            If m_LastNameFsi Is Nothing Then m_LastNameFsi = String.Empty
            If m_PrefixNameFsi Is Nothing Then m_PrefixNameFsi = String.Empty
            If m_SuffixNameFsi Is Nothing Then m_SuffixNameFsi = String.Empty
            ' Only Nothing is replaced, so the non-blank values that were just written are left
            ' untouched.
            If m_BirthDateFsi Is Nothing Then m_BirthDateFsi = String.Empty
            If m_SexIdFsi Is Nothing Then m_SexIdFsi = String.Empty
            If m_SSN Is Nothing Then m_SSN = String.Empty
            If m_TaxNumberFsi Is Nothing Then m_TaxNumberFsi = String.Empty
            If m_PhoneAreaCodeFsi Is Nothing Then m_PhoneAreaCodeFsi = String.Empty
            If m_PhoneExchangeFsi Is Nothing Then m_PhoneExchangeFsi = String.Empty
            If m_PhoneNumberFsi Is Nothing Then m_PhoneNumberFsi = String.Empty
            ' BirthDate is restored last, but the order has no effect because each step touches
            ' only one field.
            If m_BirthDate.IsNothing() Then m_BirthDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' The data contract serializer creates the object without running the constructor or field
        ''' initializers. Any member absent from the input, including every blank one that was
        ''' omitted, therefore arrives as Nothing. This restores String.Empty, so getters return ""
        ''' just as on a new instance.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized> _
        Friend Overloads Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Members present in the input keep the value that was read, and only absent ones,
            ' which are Nothing, are filled. Example: input containing only LastName gives
            ' LastName as read, "" for the other 22 strings and 0 for every Integer.
            If m_Classification Is Nothing Then m_Classification = String.Empty
            If m_DriverNum Is Nothing Then m_DriverNum = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_PrefixName Is Nothing Then m_PrefixName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_SuffixName Is Nothing Then m_SuffixName = String.Empty
            If m_Relationship Is Nothing Then m_Relationship = String.Empty
            If m_RelationshipDescription Is Nothing Then m_RelationshipDescription = String.Empty
            If m_AddressAssociationIndicator Is Nothing Then m_AddressAssociationIndicator = String.Empty
            If m_FirstNameFsi Is Nothing Then m_FirstNameFsi = String.Empty
            If m_MiddleNameFsi Is Nothing Then m_MiddleNameFsi = String.Empty
            If m_LastNameFsi Is Nothing Then m_LastNameFsi = String.Empty
            If m_PrefixNameFsi Is Nothing Then m_PrefixNameFsi = String.Empty
            If m_SuffixNameFsi Is Nothing Then m_SuffixNameFsi = String.Empty
            ' A whitespace-only value sent by some other producer arrives unchanged, because only
            ' Nothing is replaced here. This class drops whitespace only when it serializes.
            If m_BirthDateFsi Is Nothing Then m_BirthDateFsi = String.Empty
            If m_SexIdFsi Is Nothing Then m_SexIdFsi = String.Empty
            If m_SSN Is Nothing Then m_SSN = String.Empty
            If m_TaxNumberFsi Is Nothing Then m_TaxNumberFsi = String.Empty
            If m_PhoneAreaCodeFsi Is Nothing Then m_PhoneAreaCodeFsi = String.Empty
            If m_PhoneExchangeFsi Is Nothing Then m_PhoneExchangeFsi = String.Empty
            If m_PhoneNumberFsi Is Nothing Then m_PhoneNumberFsi = String.Empty
            ' Uses the same IsNothing check and SetToEmpty call as OnSerializedMethod, so
            ' BirthDate is treated alike after writing and after reading.
            If m_BirthDate.IsNothing() Then m_BirthDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
