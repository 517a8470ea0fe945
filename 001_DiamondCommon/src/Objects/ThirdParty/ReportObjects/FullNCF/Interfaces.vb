' Defines three serializable data contracts, GeneralInfo, SearchInfo and SubjectInfo, that each
' hold a section of report text and derive from InsObject. Every value is stored as a string that
' starts as String.Empty and is changed through the inherited SetFieldValue, which receives the
' property name. Each class has three serialization callbacks. Before writing, blank or
' whitespace-only fields are set to Nothing so that EmitDefaultValue:=False leaves them out of the
' output. After writing, and after reading, any Nothing is turned back into String.Empty, so
' callers outside the serialization window see an empty string rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Objects.ThirdParty.ReportObjects.FullNCF

#Region "General Info"

    ''' <summary>
    ''' Holds information about the general information on the 2A report
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class GeneralInfo
        Inherits InsObject

#Region "Fields"

        ''' <summary>
        ''' Because EmitDefaultValue is False, this member is written only when it holds a
        ''' non-Nothing string. OnSerializingMethod makes blank values Nothing just before writing,
        ''' so an empty Quoteback produces no element at all rather than an empty one.
        ''' </summary>
        <DataMember(Name:="Quoteback", EmitDefaultValue:=False)>
        Protected m_Quoteback As String = String.Empty


        ''' <summary>
        ''' The String.Empty initializer covers objects built with New. A deserialized instance does
        ''' not get it, because the data contract serializer creates objects without running
        ''' constructors or field initializers. That is why OnDeserializedMethod repeats the
        ''' empty-string default.
        ''' </summary>
        <DataMember(Name:="AccountNum", EmitDefaultValue:=False)>
        Protected m_AccountNum As String = String.Empty


        <DataMember(Name:="Company", EmitDefaultValue:=False)>
        Protected m_Company As String = String.Empty


        ''' <summary>
        ''' The date is kept as raw text. No parsing or format check happens anywhere in this class,
        ''' so whatever string the setter receives is serialized unchanged, unless it is blank.
        ''' </summary>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As String = String.Empty


        ''' <summary>
        ''' This is a string, like ReceivedDate, rather than a time type. A value such as " " counts
        ''' as blank under the serializing rule and is not emitted.
        ''' </summary>
        <DataMember(Name:="TimeOfReport", EmitDefaultValue:=False)>
        Protected m_TimeOfReport As String = String.Empty


        ''' <summary>
        ''' This follows the same blank-to-Nothing-to-empty cycle as the other fields, through all
        ''' three callbacks below.
        ''' </summary>
        <DataMember(Name:="NCFReferenceNumber", EmitDefaultValue:=False)>
        Protected m_NCFReferenceNumber As String = String.Empty


        ''' <summary>
        ''' Free text. Note that a message made only of spaces or tabs counts as blank here. It is
        ''' dropped from the output and comes back as String.Empty, not as the original whitespace.
        ''' </summary>
        <DataMember(Name:="GeneralMessage", EmitDefaultValue:=False)>
        Protected m_GeneralMessage As String = String.Empty

        ''' <summary>
        ''' Unlike the other fields of this class, this one is Private, so a derived class can reach
        ''' it only through the ProcessingStatus property and its SetFieldValue path. It is still a
        ''' data member and takes part in all three callbacks.
        ''' </summary>
        <DataMember(Name:="ProcessingStatus", EmitDefaultValue:=False)>
        Private m_ProcessingStatus As String = String.Empty
#End Region

#Region "Properties"

        ''' <summary>
        ''' Each getter returns the stored field directly. Outside serialization the callbacks keep
        ''' that field non-Nothing, so callers can use string members on the result without a null
        ''' check.
        ''' </summary>
        Public Property Quoteback() As String
            Get
                Return m_Quoteback
            End Get
            Set(value As String)
                ' All setters in this file route through SetFieldValue with the field ByRef, the
                ' NameOf string and True. Writing the field directly bypasses whatever that
                ' inherited method does with the change, so new properties should follow the same
                ' call shape.
                SetFieldValue(m_Quoteback, value, NameOf(Quoteback), True)
            End Set
        End Property

        Public Property AccountNum() As String
            Get
                Return m_AccountNum
            End Get
            Set(value As String)
                SetFieldValue(m_AccountNum, value, NameOf(AccountNum), True)
            End Set
        End Property

        Public Property Company() As String
            Get
                Return m_Company
            End Get
            Set(value As String)
                SetFieldValue(m_Company, value, NameOf(Company), True)
            End Set
        End Property

        Public Property ReceivedDate() As String
            Get
                Return m_ReceivedDate
            End Get
            Set(value As String)
                SetFieldValue(m_ReceivedDate, value, NameOf(ReceivedDate), True)
            End Set
        End Property

        Public Property TimeOfReport() As String
            Get
                Return m_TimeOfReport
            End Get
            Set(value As String)
                SetFieldValue(m_TimeOfReport, value, NameOf(TimeOfReport), True)
            End Set
        End Property

        Public Property NCFReferenceNumber() As String
            Get
                Return m_NCFReferenceNumber
            End Get
            Set(value As String)
                SetFieldValue(m_NCFReferenceNumber, value, NameOf(NCFReferenceNumber), True)
            End Set
        End Property

        Public Property GeneralMessage() As String
            Get
                Return m_GeneralMessage
            End Get
            Set(value As String)
                SetFieldValue(m_GeneralMessage, value, NameOf(GeneralMessage), True)
            End Set
        End Property

        ''' <summary>
        ''' This is the only public way for derived classes to change the private status field,
        ''' since the field itself is not Protected.
        ''' </summary>
        Public Property ProcessingStatus() As String
            Get
                Return m_ProcessingStatus
            End Get
            Set(value As String)
                SetFieldValue(m_ProcessingStatus, value, NameOf(ProcessingStatus), True)
            End Set
        End Property
#End Region

#Region "Serialization/Deserialization methods"

        ''' <summary>
        ''' This runs once per serialization, before any member value is read. Turning blanks into
        ''' Nothing here is what lets EmitDefaultValue:=False omit them. If the step were removed,
        ''' String.Empty values would be written as empty elements, because an empty string is not
        ''' the default value for a String member.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace, rather than IsNullOrEmpty, means values like "" and "   " are
            ' both treated as absent. Only strings with at least one visible character are
            ' written.
            If (String.IsNullOrWhiteSpace(m_Quoteback)) Then
                m_Quoteback = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_AccountNum)) Then
                m_AccountNum = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Company)) Then
                m_Company = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_ReceivedDate)) Then
                m_ReceivedDate = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_TimeOfReport)) Then
                m_TimeOfReport = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_NCFReferenceNumber)) Then
                m_NCFReferenceNumber = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_GeneralMessage)) Then
                m_GeneralMessage = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_ProcessingStatus)) Then
                m_ProcessingStatus = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This runs after the members have been written and undoes the Nothing values set by
        ''' OnSerializingMethod. The object then goes back to the never-Nothing state the getters
        ''' rely on. Example: Company = "  " becomes Nothing before writing, is omitted, then
        ''' becomes "" here, so the original spaces are not restored.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Only Nothing is replaced. Non-blank values were never changed by the serializing
            ' step and pass through untouched.
            If (m_Quoteback Is Nothing) Then
                m_Quoteback = String.Empty
            End If
            If (m_AccountNum Is Nothing) Then
                m_AccountNum = String.Empty
            End If
            If (m_Company Is Nothing) Then
                m_Company = String.Empty
            End If
            If (m_ReceivedDate Is Nothing) Then
                m_ReceivedDate = String.Empty
            End If
            If (m_TimeOfReport Is Nothing) Then
                m_TimeOfReport = String.Empty
            End If
            If (m_NCFReferenceNumber Is Nothing) Then
                m_NCFReferenceNumber = String.Empty
            End If
            If (m_GeneralMessage Is Nothing) Then
                m_GeneralMessage = String.Empty
            End If
            If (m_ProcessingStatus Is Nothing) Then
                m_ProcessingStatus = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' This runs after all members present in the payload are read. Any member missing from the
        ''' payload was left as Nothing, since field initializers did not run. This step restores
        ''' the empty-string default. Example: a payload with only Quoteback and Company leaves the
        ''' other six fields as Nothing until this method sets them to "".
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' The checks must cover every data member in the class. A member added to Fields
            ' without a matching line here would stay Nothing after deserialization whenever the
            ' payload omits it.
            If (m_Quoteback Is Nothing) Then
                m_Quoteback = String.Empty
            End If
            If (m_AccountNum Is Nothing) Then
                m_AccountNum = String.Empty
            End If
            If (m_Company Is Nothing) Then
                m_Company = String.Empty
            End If
            If (m_ReceivedDate Is Nothing) Then
                m_ReceivedDate = String.Empty
            End If
            If (m_TimeOfReport Is Nothing) Then
                m_TimeOfReport = String.Empty
            End If
            If (m_NCFReferenceNumber Is Nothing) Then
                m_NCFReferenceNumber = String.Empty
            End If
            If (m_GeneralMessage Is Nothing) Then
                m_GeneralMessage = String.Empty
            End If
            If (m_ProcessingStatus Is Nothing) Then
                m_ProcessingStatus = String.Empty
            End If
        End Sub

#End Region

    End Class

#End Region

#Region "Search Info"

    ''' <summary>
    ''' Holds information about the search information on the report
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class SearchInfo
        Inherits InsObject

#Region "Fields"

        ''' <summary>
        ''' SearchInfo follows the same pattern as GeneralInfo. Every field is a string data member
        ''' that is omitted when blank, and the three callbacks below keep the set of fields in step
        ''' with these six declarations.
        ''' </summary>
        <DataMember(Name:="SearchName", EmitDefaultValue:=False)>
        Protected m_SearchName As String = String.Empty

        ''' <summary>
        ''' This is stored and serialized as plain text like every other field, with no format or
        ''' masking applied in this class.
        ''' </summary>
        <DataMember(Name:="SearchSSN", EmitDefaultValue:=False)>
        Protected m_SearchSSN As String = String.Empty

        <DataMember(Name:="SearchAddress", EmitDefaultValue:=False)>
        Protected m_SearchAddress As String = String.Empty

        ''' <summary>
        ''' The former address is held as a single string, separate from SearchAddress. Either can
        ''' be blank and omitted on its own.
        ''' </summary>
        <DataMember(Name:="SearchFormerAddress", EmitDefaultValue:=False)>
        Protected m_SearchFormerAddress As String = String.Empty

        <DataMember(Name:="OrderType", EmitDefaultValue:=False)>
        Protected m_OrderType As String = String.Empty

        ''' <summary>
        ''' The member name is written exactly as given in Name, so renaming the property does not
        ''' change the serialized element name. Changing the Name value would stop older payloads
        ''' from filling this field, and it would then be set to "" on deserialization.
        ''' </summary>
        <DataMember(Name:="LexisNexisIdentifier", EmitDefaultValue:=False)>
        Protected m_LexisNexisIdentifier As String = String.Empty

#End Region

#Region "Properties"

        ''' <summary>
        ''' As in GeneralInfo, the getter can be relied on to return a non-Nothing string except
        ''' while serialization is in progress.
        ''' </summary>
        Public Property SearchName() As String
            Get
                Return m_SearchName
            End Get
            Set(value As String)
                ' This uses the same SetFieldValue call shape as every other setter in the file,
                ' passing True as the last argument.
                SetFieldValue(m_SearchName, value, NameOf(SearchName), True)
            End Set
        End Property

        Public Property SearchSSN() As String
            Get
                Return m_SearchSSN
            End Get
            Set(value As String)
                SetFieldValue(m_SearchSSN, value, NameOf(SearchSSN), True)
            End Set
        End Property

        Public Property SearchAddress() As String
            Get
                Return m_SearchAddress
            End Get
            Set(value As String)
                SetFieldValue(m_SearchAddress, value, NameOf(SearchAddress), True)
            End Set
        End Property

        Public Property SearchFormerAddress() As String
            Get
                Return m_SearchFormerAddress
            End Get
            Set(value As String)
                SetFieldValue(m_SearchFormerAddress, value, NameOf(SearchFormerAddress), True)
            End Set
        End Property

        Public Property OrderType() As String
            Get
                Return m_OrderType
            End Get
            Set(value As String)
                SetFieldValue(m_OrderType, value, NameOf(OrderType), True)
            End Set
        End Property


        ''' <summary>
        ''' This property follows the same get and set pattern. It is the last of the six fields
        ''' handled by each callback in this class.
        ''' </summary>
        Public Property LexisNexisIdentifier() As String
            Get
                Return m_LexisNexisIdentifier
            End Get
            Set(value As String)
                SetFieldValue(m_LexisNexisIdentifier, value, NameOf(LexisNexisIdentifier), True)
            End Set
        End Property

#End Region

#Region "Serialization/Deserialization methods"

        ''' <summary>
        ''' Blanks are nulled before writing so they are omitted. Example: SearchFormerAddress = ""
        ''' and OrderType = "\t" are both skipped, while a non-blank SearchName is written.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' The same whitespace test as in GeneralInfo applies, so the rule for what counts as
            ' empty is identical across all three classes.
            If (String.IsNullOrWhiteSpace(m_SearchName)) Then
                m_SearchName = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_SearchSSN)) Then
                m_SearchSSN = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_SearchAddress)) Then
                m_SearchAddress = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_SearchFormerAddress)) Then
                m_SearchFormerAddress = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_OrderType)) Then
                m_OrderType = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_LexisNexisIdentifier)) Then
                m_LexisNexisIdentifier = Nothing
            End If

        End Sub

        ''' <summary>
        ''' This restores String.Empty for every field nulled by OnSerializingMethod, so the
        ''' instance can be used normally after being written out.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If (m_SearchName Is Nothing) Then
                m_SearchName = String.Empty
            End If
            If (m_SearchSSN Is Nothing) Then
                m_SearchSSN = String.Empty
            End If
            If (m_SearchAddress Is Nothing) Then
                m_SearchAddress = String.Empty
            End If
            If (m_SearchFormerAddress Is Nothing) Then
                m_SearchFormerAddress = String.Empty
            End If
            If (m_OrderType Is Nothing) Then
                m_OrderType = String.Empty
            End If
            If (m_LexisNexisIdentifier Is Nothing) Then
                m_LexisNexisIdentifier = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Payloads omitting any of the six members leave those fields Nothing after reading. This
        ''' step sets each one to "", matching a newly constructed SearchInfo.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If (m_SearchName Is Nothing) Then
                m_SearchName = String.Empty
            End If
            If (m_SearchSSN Is Nothing) Then
                m_SearchSSN = String.Empty
            End If
            If (m_SearchAddress Is Nothing) Then
                m_SearchAddress = String.Empty
            End If
            If (m_SearchFormerAddress Is Nothing) Then
                m_SearchFormerAddress = String.Empty
            End If
            If (m_OrderType Is Nothing) Then
                m_OrderType = String.Empty
            End If
            If (m_LexisNexisIdentifier Is Nothing) Then
                m_LexisNexisIdentifier = String.Empty
            End If
        End Sub

#End Region

    End Class

#End Region

#Region "Subject Info"

    ''' <summary>
    ''' Holds information about the subject information on the report
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class SubjectInfo
        Inherits InsObject

#Region "Fields"

        ''' <summary>
        ''' SubjectInfo has the most members, seventeen string data members. Each one appears once
        ''' in each of the three callbacks, and a new field needs all four touch points: the
        ''' declaration and three callback checks.
        ''' </summary>
        <DataMember(Name:="SubjectName", EmitDefaultValue:=False)>
        Protected m_SubjectName As String = String.Empty

        <DataMember(Name:="AliasName", EmitDefaultValue:=False)>
        Protected m_AliasName As String = String.Empty

        ''' <summary>
        ''' As with SearchSSN, this is kept as unvalidated text and serialized only when it has
        ''' visible characters.
        ''' </summary>
        <DataMember(Name:="SubjectSSN", EmitDefaultValue:=False)>
        Protected m_SubjectSSN As String = String.Empty

        <DataMember(Name:="CurrentAddress", EmitDefaultValue:=False)>
        Protected m_CurrentAddress As String = String.Empty

        ''' <summary>
        ''' This is a date-like value held as text, paired with CurrentAddress. The two are nulled
        ''' and restored independently, so one can be emitted while the other is omitted.
        ''' </summary>
        <DataMember(Name:="CurrentAddressSince", EmitDefaultValue:=False)>
        Protected m_CurrentAddressSince As String = String.Empty

        <DataMember(Name:="ReportDate", EmitDefaultValue:=False)>
        Protected m_ReportDate As String = String.Empty

        ''' <summary>
        ''' The numbered former-address groups (FormerAddress1, FormerAddress1Since, ReportDate1,
        ''' and the matching 2 set) are separate fields. Nothing in this class keeps a group
        ''' consistent, so any subset may be present.
        ''' </summary>
        <DataMember(Name:="FormerAddress1", EmitDefaultValue:=False)>
        Protected m_FormerAddress1 As String = String.Empty

        <DataMember(Name:="FormerAddress1Since", EmitDefaultValue:=False)>
        Protected m_FormerAddress1Since As String = String.Empty

        <DataMember(Name:="ReportDate1", EmitDefaultValue:=False)>
        Protected m_ReportDate1 As String = String.Empty

        <DataMember(Name:="FormerAddress2", EmitDefaultValue:=False)>
        Protected m_FormerAddress2 As String = String.Empty

        <DataMember(Name:="FormerAddress2Since", EmitDefaultValue:=False)>
        Protected m_FormerAddress2Since As String = String.Empty

        <DataMember(Name:="ReportDate2", EmitDefaultValue:=False)>
        Protected m_ReportDate2 As String = String.Empty

        ''' <summary>
        ''' This is a string and not a Date, so no date conversion or range check happens here. A
        ''' blank value is omitted when serialized.
        ''' </summary>
        <DataMember(Name:="DateOfBirth", EmitDefaultValue:=False)>
        Protected m_DateOfBirth As String = String.Empty

        <DataMember(Name:="Gender", EmitDefaultValue:=False)>
        Protected m_Gender As String = String.Empty

        <DataMember(Name:="MaritalStatus", EmitDefaultValue:=False)>
        Protected m_MaritalStatus As String = String.Empty

        ''' <summary>
        ''' Although the name suggests a count, the value is stored as a string. "0" is non-blank
        ''' and will be written, while "" or spaces will not.
        ''' </summary>
        <DataMember(Name:="Dependents", EmitDefaultValue:=False)>
        Protected m_Dependents As String = String.Empty

        ''' <summary>
        ''' This is the last declared data member. The final check in each callback handles it.
        ''' </summary>
        <DataMember(Name:="DateOfDeath", EmitDefaultValue:=False)>
        Protected m_DateOfDeath As String = String.Empty

#End Region

#Region "Properties"

        ''' <summary>
        ''' Getters return the raw field. Between callbacks the field is never Nothing, so an unset
        ''' property reads as "".
        ''' </summary>
        Public Property SubjectName() As String
            Get
                Return m_SubjectName
            End Get
            Set(value As String)
                ' This is the same SetFieldValue pattern as the other setters, which keeps
                ' SubjectInfo consistent with GeneralInfo and SearchInfo.
                SetFieldValue(m_SubjectName, value, NameOf(SubjectName), True)
            End Set
        End Property

        Public Property AliasName() As String
            Get
                Return m_AliasName
            End Get
            Set(value As String)
                SetFieldValue(m_AliasName, value, NameOf(AliasName), True)
            End Set
        End Property

        Public Property SubjectSSN() As String
            Get
                Return m_SubjectSSN
            End Get
            Set(value As String)
                SetFieldValue(m_SubjectSSN, value, NameOf(SubjectSSN), True)
            End Set
        End Property

        Public Property CurrentAddress() As String
            Get
                Return m_CurrentAddress
            End Get
            Set(value As String)
                SetFieldValue(m_CurrentAddress, value, NameOf(CurrentAddress), True)
            End Set
        End Property

        Public Property CurrentAddressSince() As String
            Get
                Return m_CurrentAddressSince
            End Get
            Set(value As String)
                SetFieldValue(m_CurrentAddressSince, value, NameOf(CurrentAddressSince), True)
            End Set
        End Property

        Public Property ReportDate() As String
            Get
                Return m_ReportDate
            End Get
            Set(value As String)
                SetFieldValue(m_ReportDate, value, NameOf(ReportDate), True)
            End Set
        End Property

        Public Property FormerAddress1() As String
            Get
                Return m_FormerAddress1
            End Get
            Set(value As String)
                SetFieldValue(m_FormerAddress1, value, NameOf(FormerAddress1), True)
            End Set
        End Property

        Public Property FormerAddress1Since() As String
            Get
                Return m_FormerAddress1Since
            End Get
            Set(value As String)
                SetFieldValue(m_FormerAddress1Since, value, NameOf(FormerAddress1Since), True)
            End Set
        End Property

        Public Property ReportDate1() As String
            Get
                Return m_ReportDate1
            End Get
            Set(value As String)
                SetFieldValue(m_ReportDate1, value, NameOf(ReportDate1), True)
            End Set
        End Property

        Public Property FormerAddress2() As String
            Get
                Return m_FormerAddress2
            End Get
            Set(value As String)
                SetFieldValue(m_FormerAddress2, value, NameOf(FormerAddress2), True)
            End Set
        End Property

        Public Property FormerAddress2Since() As String
            Get
                Return m_FormerAddress2Since
            End Get
            Set(value As String)
                SetFieldValue(m_FormerAddress2Since, value, NameOf(FormerAddress2Since), True)
            End Set
        End Property

        Public Property ReportDate2() As String
            Get
                Return m_ReportDate2
            End Get
            Set(value As String)
                SetFieldValue(m_ReportDate2, value, NameOf(ReportDate2), True)
            End Set
        End Property

        Public Property DateOfBirth() As String
            Get
                Return m_DateOfBirth
            End Get
            Set(value As String)
                SetFieldValue(m_DateOfBirth, value, NameOf(DateOfBirth), True)
            End Set
        End Property

        Public Property Gender() As String
            Get
                Return m_Gender
            End Get
            Set(value As String)
                SetFieldValue(m_Gender, value, NameOf(Gender), True)
            End Set
        End Property

        Public Property MaritalStatus() As String
            Get
                Return m_MaritalStatus
            End Get
            Set(value As String)
                SetFieldValue(m_MaritalStatus, value, NameOf(MaritalStatus), True)
            End Set
        End Property

        Public Property Dependents() As String
            Get
                Return m_Dependents
            End Get
            Set(value As String)
                SetFieldValue(m_Dependents, value, NameOf(Dependents), True)
            End Set
        End Property

        ''' <summary>
        ''' This is the last property of the class, and it is wired the same way as the sixteen
        ''' before it.
        ''' </summary>
        Public Property DateOfDeath() As String
            Get
                Return m_DateOfDeath
            End Get
            Set(value As String)
                SetFieldValue(m_DateOfDeath, value, NameOf(DateOfDeath), True)
            End Set
        End Property

#End Region

#Region "Serialization/Deserialization methods"

        ''' <summary>
        ''' Each of the seventeen fields is tested in declaration order. The order does not matter
        ''' for correctness, since every check is independent, but it makes a missing field easy to
        ''' spot when compared with the Fields region.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Whitespace-only names are treated as absent. Example: SubjectName = "   " becomes
            ' Nothing and no SubjectName element is written.
            If (String.IsNullOrWhiteSpace(m_SubjectName)) Then
                m_SubjectName = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_AliasName)) Then
                m_AliasName = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_SubjectSSN)) Then
                m_SubjectSSN = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_CurrentAddress)) Then
                m_CurrentAddress = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_CurrentAddressSince)) Then
                m_CurrentAddressSince = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_ReportDate)) Then
                m_ReportDate = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_FormerAddress1)) Then
                m_FormerAddress1 = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_FormerAddress1Since)) Then
                m_FormerAddress1Since = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_ReportDate1)) Then
                m_ReportDate1 = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_FormerAddress2)) Then
                m_FormerAddress2 = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_FormerAddress2Since)) Then
                m_FormerAddress2Since = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_ReportDate2)) Then
                m_ReportDate2 = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_DateOfBirth)) Then
                m_DateOfBirth = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Gender)) Then
                m_Gender = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_MaritalStatus)) Then
                m_MaritalStatus = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_Dependents)) Then
                m_Dependents = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_DateOfDeath)) Then
                m_DateOfDeath = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This puts String.Empty back into every field nulled before writing. Any whitespace-only
        ''' value that went in comes out as "", not as its original spaces.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If (m_SubjectName Is Nothing) Then
                m_SubjectName = String.Empty
            End If
            If (m_AliasName Is Nothing) Then
                m_AliasName = String.Empty
            End If
            If (m_SubjectSSN Is Nothing) Then
                m_SubjectSSN = String.Empty
            End If
            If (m_CurrentAddress Is Nothing) Then
                m_CurrentAddress = String.Empty
            End If
            If (m_CurrentAddressSince Is Nothing) Then
                m_CurrentAddressSince = String.Empty
            End If
            If (m_ReportDate Is Nothing) Then
                m_ReportDate = String.Empty
            End If
            If (m_FormerAddress1 Is Nothing) Then
                m_FormerAddress1 = String.Empty
            End If
            If (m_FormerAddress1Since Is Nothing) Then
                m_FormerAddress1Since = String.Empty
            End If
            If (m_ReportDate1 Is Nothing) Then
                m_ReportDate1 = String.Empty
            End If
            If (m_FormerAddress2 Is Nothing) Then
                m_FormerAddress2 = String.Empty
            End If
            If (m_FormerAddress2Since Is Nothing) Then
                m_FormerAddress2Since = String.Empty
            End If
            If (m_ReportDate2 Is Nothing) Then
                m_ReportDate2 = String.Empty
            End If
            If (m_DateOfBirth Is Nothing) Then
                m_DateOfBirth = String.Empty
            End If
            If (m_Gender Is Nothing) Then
                m_Gender = String.Empty
            End If
            If (m_MaritalStatus Is Nothing) Then
                m_MaritalStatus = String.Empty
            End If
            If (m_Dependents Is Nothing) Then
                m_Dependents = String.Empty
            End If
            If (m_DateOfDeath Is Nothing) Then
                m_DateOfDeath = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' This fills in fields that a payload left out. Example: a payload carrying only
        ''' SubjectName and DateOfBirth leaves fifteen fields Nothing after reading, and each is set
        ''' to "" here.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If (m_SubjectName Is Nothing) Then
                m_SubjectName = String.Empty
            End If
            If (m_AliasName Is Nothing) Then
                m_AliasName = String.Empty
            End If
            If (m_SubjectSSN Is Nothing) Then
                m_SubjectSSN = String.Empty
            End If
            If (m_CurrentAddress Is Nothing) Then
                m_CurrentAddress = String.Empty
            End If
            If (m_CurrentAddressSince Is Nothing) Then
                m_CurrentAddressSince = String.Empty
            End If
            If (m_ReportDate Is Nothing) Then
                m_ReportDate = String.Empty
            End If
            If (m_FormerAddress1 Is Nothing) Then
                m_FormerAddress1 = String.Empty
            End If
            If (m_FormerAddress1Since Is Nothing) Then
                m_FormerAddress1Since = String.Empty
            End If
            If (m_ReportDate1 Is Nothing) Then
                m_ReportDate1 = String.Empty
            End If
            If (m_FormerAddress2 Is Nothing) Then
                m_FormerAddress2 = String.Empty
            End If
            If (m_FormerAddress2Since Is Nothing) Then
                m_FormerAddress2Since = String.Empty
            End If
            If (m_ReportDate2 Is Nothing) Then
                m_ReportDate2 = String.Empty
            End If
            If (m_DateOfBirth Is Nothing) Then
                m_DateOfBirth = String.Empty
            End If
            If (m_Gender Is Nothing) Then
                m_Gender = String.Empty
            End If
            If (m_MaritalStatus Is Nothing) Then
                m_MaritalStatus = String.Empty
            End If
            If (m_Dependents Is Nothing) Then
                m_Dependents = String.Empty
            End If
            ' This final check keeps DateOfDeath non-Nothing like the rest, so callers can compare
            ' it with "" without guarding against Nothing.
            If (m_DateOfDeath Is Nothing) Then
                m_DateOfDeath = String.Empty
            End If
        End Sub

#End Region

    End Class

#End Region

End Namespace
