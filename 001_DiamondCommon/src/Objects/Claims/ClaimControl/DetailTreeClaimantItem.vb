Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace Objects.Claims.ClaimControl
    <Serializable()>
    <DataContract()>
    <KnownType(GetType(DetailTreeFeatureItem))>
    Partial Public Class DetailTreeClaimantItem
        Inherits InsObject

#Region "Declarations"
        ''' <summary>
        ''' One claimant node of a claim's detail tree. DataField maps each member to a column and
        ''' DataMember to a contract member. Because EmitDefaultValue:=False, members holding 0,
        ''' False or Nothing are left out of the payload, so a receiver cannot tell them apart from
        ''' absent ones.
        ''' </summary>
        <DataField("display_name")>
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
        Protected m_DisplayName As String

        ''' <summary>
        ''' Set from the claimantNum argument of the three-argument constructor or through
        ''' ClaimantNum. A claimant number of 0 is not written, and on reading it back it is 0, the
        ''' Integer default, so "sent as 0" and "not sent" end the same.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' Column dscr is exposed as Description. It is the first of the seven strings that the
        ''' serialization callbacks change from blank to Nothing before writing and then to
        ''' String.Empty afterwards.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>
        ''' Read from claimantstatus_id into the same ClaimControlStatus enum that the claim node
        ''' reads from claimcontrolstatus_id.
        ''' </summary>
        <DataField("claimantstatus_id")>
        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Protected m_Status As ClaimControlStatus

        ''' <summary>
        ''' A plain Integer with no lazy or null handling. 0 is both its unset value and the value
        ''' left out of the payload.
        ''' </summary>
        <DataField("person")>
        <DataMember(Name:="Person", EmitDefaultValue:=False)>
        Protected m_Person As Integer

        ''' <summary>
        ''' Insured1 and Insured2 are separate flags read from is_insured1 and is_insured2. Nothing
        ''' in this class stops both from being True at once, and a False value of either is never
        ''' written.
        ''' </summary>
        <DataField("is_insured1")>
        <DataMember(Name:="Insured1", EmitDefaultValue:=False)>
        Protected m_Insured1 As Boolean

        <DataField("is_insured2")>
        <DataMember(Name:="Insured2", EmitDefaultValue:=False)>
        Protected m_Insured2 As Boolean

        ''' <summary>
        ''' The contract name drops the underscore of the column, so driver_num becomes DriverNum.
        ''' ApplicantNum and AdditionalPolicyholderNum below follow the same pattern.
        ''' </summary>
        <DataField("driver_num")>
        <DataMember(Name:="DriverNum", EmitDefaultValue:=False)>
        Protected m_DriverNum As Integer

        <DataField("applicant_num")>
        <DataMember(Name:="ApplicantNum", EmitDefaultValue:=False)>
        Protected m_ApplicantNum As Integer

        <DataField("additionalpolicyholder_num")>
        <DataMember(Name:="AdditionalPolicyholderNum", EmitDefaultValue:=False)>
        Protected m_AdditionalPolicyholderNum As Integer

        ''' <summary>
        ''' Not among the strings the callbacks normalise. A blank display address is written as it
        ''' stands, and a missing one stays Nothing after reading.
        ''' </summary>
        <DataField("display_address")>
        <DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)>
        Protected m_DisplayAddress As String

        <DataField("city")>
        <DataMember(Name:="City", EmitDefaultValue:=False)>
        Protected m_City As String

        ''' <summary>
        ''' Column state is exposed under the contract name StateName rather than State, so clients
        ''' must match on StateName.
        ''' </summary>
        <DataField("state")>
        <DataMember(Name:="StateName", EmitDefaultValue:=False)>
        Protected m_StateName As String

        ''' <summary>
        ''' A False value is omitted, so a receiver sees the same False whether the flag was sent or
        ''' not.
        ''' </summary>
        <DataField("in_litigation")>
        <DataMember(Name:="InLitigation", EmitDefaultValue:=False)>
        Protected m_InLitigation As Boolean

        ''' <summary>
        ''' Description and code pair for the claimant type. Both are in the callbacks' list of
        ''' seven, so each is blanked to Nothing and restored to String.Empty on its own.
        ''' </summary>
        <DataField("claimanttypedscr")>
        <DataMember(Name:="ClaimantTypeDescription", EmitDefaultValue:=False)>
        Protected m_ClaimantTypeDescription As String

        <DataField("claimanttypecode")>
        <DataMember(Name:="ClaimantTypeCode", EmitDefaultValue:=False)>
        Protected m_ClaimantTypeCode As String

        ''' <summary>
        ''' Relationship type pair. It is handled the same way as the claimant type pair.
        ''' </summary>
        <DataField("relationshiptypedscr")>
        <DataMember(Name:="RelationshipTypeDescription", EmitDefaultValue:=False)>
        Protected m_RelationshipTypeDescription As String

        <DataField("relationshiptypecode")>
        <DataMember(Name:="RelationshipTypeCode", EmitDefaultValue:=False)>
        Protected m_RelationshipTypeCode As String

        ''' <summary>
        ''' Driver exclude type pair. It is also among the seven strings that the callbacks
        ''' normalise.
        ''' </summary>
        <DataField("driverexcludetypedscr")>
        <DataMember(Name:="DriverExcludeTypeDescription", EmitDefaultValue:=False)>
        Protected m_DriverExcludeTypeDescription As String

        <DataField("driverexcludetypecode")>
        <DataMember(Name:="DriverExcludeTypeCode", EmitDefaultValue:=False)>
        Protected m_DriverExcludeTypeCode As String

        ''' <summary>
        ''' The contract member name is is_represented, not IsRepresented like its neighbours.
        ''' Clients match on this exact name, so changing it breaks them.
        ''' </summary>
        <DataField("is_represented")>
        <DataMember(Name:="is_represented", EmitDefaultValue:=False)>
        Protected m_IsRepresented As Boolean

        ''' <summary>
        ''' When it holds Nothing, which is its default, it is omitted. BirthDate returns it without
        ''' putting in a replacement value.
        ''' </summary>
        <DataField("birth_date")>
        <DataMember(Name:="BirthDate", EmitDefaultValue:=False)>
        Protected m_BirthDate As InsDateTime

        ''' <summary>
        ''' Column claimcontrolvehicle_num is exposed under the shorter contract name VehicleNum, so
        ''' the contract name and the column name differ here.
        ''' </summary>
        <DataField("claimcontrolvehicle_num")>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)>
        Protected m_VehicleNum As Integer

        ''' <summary>
        ''' Unlike every other member here, this has a DataMember but no DataField, so it belongs to
        ''' the data contract only.
        ''' </summary>
        <DataMember(Name:="PreviouslySelectedFeatures", EmitDefaultValue:=False)>
        Protected m_PreviouslySelectedFeatures As String()
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Leaves every field at its default. The collections and the array are created on first
        ''' read.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Sets the claimant number, description and feature collection. Features may be Nothing;
        ''' the Features getter then supplies an empty collection.
        ''' </summary>
        Public Sub New(claimantNum As Integer, description As String, Features As InsCollection(Of DetailTreeFeatureItem))
            ' claimantNum and description go straight into the backing fields, so the property
            ' setters are bypassed.
            Me.m_ClaimantNum = claimantNum
            Me.m_Description = description
            ' Inside this constructor the parameter Features hides the property of the same name,
            ' so Me.Features is the property and Features is the argument. The setter stores the
            ' reference as given, Nothing included.
            Me.Features = Features
            Me.m_Status = Status
            Me.m_Person = Person
            Me.m_InLitigation = InLitigation
            Me.m_ClaimantTypeDescription = ClaimantTypeDescription
            Me.m_ClaimantTypeCode = ClaimantTypeCode
            Me.m_RelationshipTypeDescription = RelationshipTypeCode
            Me.m_RelationshipTypeCode = RelationshipTypeDescription
            Me.m_DriverExcludeTypeDescription = DriverExcludeTypeDescription
            Me.m_DriverExcludeTypeCode = DriverExcludeTypeCode
            Me.m_IsRepresented = IsRepresented
            Me.m_BirthDate = BirthDate
            Me.m_VehicleNum = VehicleNum
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' Passes m_DisplayName through with no blank-to-empty handling, so it can return Nothing
        ''' even after deserialization.
        ''' </summary>
        Public Property DisplayName() As String
            Get
                Return Me.m_DisplayName
            End Get

            Set(value As String)
                Me.m_DisplayName = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return Me.m_ClaimantNum
            End Get

            Set(value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

        ''' <summary>
        ''' Can return Nothing on a newly built object. After a serialization or a deserialization,
        ''' the callbacks make a Nothing value String.Empty.
        ''' </summary>
        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get

            Set(value As String)
                Me.m_Description = value
            End Set
        End Property

        ''' <summary>
        ''' Stores the enum as given, with no check that the value is a defined ClaimControlStatus
        ''' member. A value whose underlying number is 0 is not written.
        ''' </summary>
        Public Property Status() As ClaimControlStatus
            Get
                Return Me.m_Status
            End Get

            Set(value As ClaimControlStatus)
                Me.m_Status = value
            End Set
        End Property

        Public Property Person() As Integer
            Get
                Return Me.m_Person
            End Get

            Set(value As Integer)
                Me.m_Person = value
            End Set
        End Property

        ''' <summary>
        ''' Like the other plain setters, this one assigns the field directly. Only IsRepresented
        ''' goes through SetFieldValue.
        ''' </summary>
        Public Property Insured1() As Boolean
            Get
                Return Me.m_Insured1
            End Get

            Set(value As Boolean)
                Me.m_Insured1 = value
            End Set
        End Property

        Public Property Insured2() As Boolean
            Get
                Return Me.m_Insured2
            End Get

            Set(value As Boolean)
                Me.m_Insured2 = value
            End Set
        End Property

        ''' <summary>
        ''' A plain Integer pass-through. 0 reads back the same whether it was set or never
        ''' assigned.
        ''' </summary>
        Public Property DriverNum() As Integer
            Get
                Return Me.m_DriverNum
            End Get

            Set(value As Integer)
                Me.m_DriverNum = value
            End Set
        End Property

        Public Property ApplicantNum() As Integer
            Get
                Return Me.m_ApplicantNum
            End Get

            Set(value As Integer)
                Me.m_ApplicantNum = value
            End Set
        End Property

        Public Property AdditionalPolicyholderNum() As Integer
            Get
                Return Me.m_AdditionalPolicyholderNum
            End Get

            Set(value As Integer)
                Me.m_AdditionalPolicyholderNum = value
            End Set
        End Property

        Public Property DisplayAddress() As String
            Get
                Return Me.m_DisplayAddress
            End Get

            Set(value As String)
                Me.m_DisplayAddress = value
            End Set
        End Property

        ''' <summary>
        ''' Like DisplayName, this can hold Nothing or whitespace, and it is written exactly as
        ''' stored.
        ''' </summary>
        Public Property City() As String
            Get
                Return Me.m_City
            End Get

            Set(value As String)
                Me.m_City = value
            End Set
        End Property

        Public Property StateName() As String
            Get
                Return Me.m_StateName
            End Get

            Set(value As String)
                Me.m_StateName = value
            End Set
        End Property

        Public Property InLitigation() As Boolean
            Get
                Return Me.m_InLitigation
            End Get

            Set(value As Boolean)
                Me.m_InLitigation = value
            End Set
        End Property

        ''' <summary>
        ''' Returns String.Empty, not Nothing, once the object has passed through any of the three
        ''' serialization callbacks while this field was Nothing.
        ''' </summary>
        Public Property ClaimantTypeDescription() As String
            Get
                Return Me.m_ClaimantTypeDescription
            End Get

            Set(value As String)
                Me.m_ClaimantTypeDescription = value
            End Set
        End Property

        Public Property ClaimantTypeCode() As String
            Get
                Return Me.m_ClaimantTypeCode
            End Get

            Set(value As String)
                Me.m_ClaimantTypeCode = value
            End Set
        End Property

        Public Property RelationshipTypeDescription() As String
            Get
                Return Me.m_RelationshipTypeDescription
            End Get

            Set(value As String)
                Me.m_RelationshipTypeDescription = value
            End Set
        End Property

        Public Property RelationshipTypeCode() As String
            Get
                Return Me.m_RelationshipTypeCode
            End Get

            Set(value As String)
                Me.m_RelationshipTypeCode = value
            End Set
        End Property

        Public Property DriverExcludeTypeDescription() As String
            Get
                Return Me.m_DriverExcludeTypeDescription
            End Get

            Set(value As String)
                Me.m_DriverExcludeTypeDescription = value
            End Set
        End Property

        Public Property DriverExcludeTypeCode() As String
            Get
                Return Me.m_DriverExcludeTypeCode
            End Get

            Set(value As String)
                Me.m_DriverExcludeTypeCode = value
            End Set
        End Property

        Public Property IsRepresented() As Boolean
            Get
                Return Me.m_IsRepresented
            End Get

            Set(value As Boolean)
                ' Unlike the other setters in this class, this one goes through SetFieldValue. It
                ' passes the column name is_represented rather than the property name.
                SetFieldValue(Of Boolean)(Me.m_IsRepresented, value, "is_represented", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the field directly. On a new object this is Nothing, the default of InsDateTime.
        ''' </summary>
        Public Property BirthDate() As InsDateTime
            Get
                Return Me.m_BirthDate
            End Get

            Set(value As InsDateTime)
                Me.m_BirthDate = value
            End Set
        End Property

        Public Property VehicleNum() As Integer
            Get
                Return Me.m_VehicleNum
            End Get

            Set(value As Integer)
                Me.m_VehicleNum = value
            End Set
        End Property

        ''' <summary>
        ''' Like m_PreviouslySelectedFeatures, this has a DataMember but no DataField. The
        ''' class-level KnownType for DetailTreeFeatureItem lets the serializer accept items of that
        ''' type here.
        ''' </summary>
        <DataMember(Name:="Features", EmitDefaultValue:=False)>
        Protected m_Features As InsCollection(Of DetailTreeFeatureItem)
        ''' <summary>
        ''' Created on first read, so this getter never returns Nothing. Assigning Nothing only
        ''' clears it until the next read.
        ''' </summary>
        Public Property Features() As InsCollection(Of DetailTreeFeatureItem)
            Get
                ' The serializer reads m_Features directly, not through this getter. A collection
                ' never touched here stays Nothing and is omitted, while one created here is
                ' written as an empty collection.
                If Me.m_Features Is Nothing Then
                    Me.m_Features = New InsCollection(Of DetailTreeFeatureItem)()
                End If

                ' Returns the same instance on every read, so adding to the result changes this
                ' claimant's features.
                Return Me.m_Features
            End Get

            Set(value As InsCollection(Of DetailTreeFeatureItem))
                ' Stores the reference without copying it, so the caller and this object share one
                ' collection.
                Me.m_Features = value
            End Set
        End Property

        ''' <summary>
        ''' Has a DataMember but no DataField. Phones travel in the contract and are filled the same
        ''' way as features.
        ''' </summary>
        <DataMember(Name:="Phones", EmitDefaultValue:=False)>
        Protected m_Phones As InsCollection(Of DetailTreeClaimantPhoneItem)
        ''' <summary>
        ''' Same lazy creation as Features. A read after assigning Nothing yields a new empty
        ''' collection, not the earlier one.
        ''' </summary>
        Public Property Phones() As InsCollection(Of DetailTreeClaimantPhoneItem)
            Get
                ' As with Features, reading this getter before serializing turns an omitted
                ' Nothing into a written empty collection.
                If Me.m_Phones Is Nothing Then
                    Me.m_Phones = New InsCollection(Of DetailTreeClaimantPhoneItem)()
                End If
                Return Me.m_Phones
            End Get

            Set(value As InsCollection(Of DetailTreeClaimantPhoneItem))
                ' The reference is kept as given. Later changes the caller makes to that
                ' collection show up here.
                Me.m_Phones = value
            End Set
        End Property

        ''' <summary>
        ''' Stores and returns an empty array instead of Nothing, so callers can take Length or loop
        ''' without a null check.
        ''' </summary>
        Public Property PreviouslySelectedFeatures As String()
            Get
                ' An array of length 0 is not the default value, so once this getter has run the
                ' field is written as an empty array instead of being omitted.
                If m_PreviouslySelectedFeatures Is Nothing Then
                    m_PreviouslySelectedFeatures = New String() {}
                End If

                Return m_PreviouslySelectedFeatures
            End Get
            Set(value As String())
                ' Nothing is stored as given. The next read replaces it with a new empty array.
                m_PreviouslySelectedFeatures = value
            End Set
        End Property
#End Region

#Region "Events"
        ''' <summary>
        ''' Blank or whitespace-only strings become Nothing, so EmitDefaultValue:=False drops them
        ''' from the payload. Only these seven strings are handled. DisplayName, DisplayAddress,
        ''' City and StateName are sent as they are.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Nothing, String.Empty and whitespace are treated alike. For example, Description set
            ' to a single tab becomes Nothing and is not written, while "X" is kept.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClaimantTypeDescription) Then
                m_ClaimantTypeDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ClaimantTypeCode) Then
                m_ClaimantTypeCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_RelationshipTypeDescription) Then
                m_RelationshipTypeDescription = Nothing
            End If
            ' Each member is checked on its own. A blank relationship code with a filled
            ' description drops only the code.
            If String.IsNullOrWhiteSpace(m_RelationshipTypeCode) Then
                m_RelationshipTypeCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DriverExcludeTypeDescription) Then
                m_DriverExcludeTypeDescription = Nothing
            End If
            ' The last of the seven checks. The four strings not listed here keep blank values in
            ' the payload.
            If String.IsNullOrWhiteSpace(m_DriverExcludeTypeCode) Then
                m_DriverExcludeTypeCode = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after the object is written and turns the dropped strings back into String.Empty. A
        ''' whitespace-only value such as "  " therefore ends up as an empty string, not its
        ''' original text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores every Nothing, not just the ones OnSerializingMethod produced. A
            ' Description that was Nothing before serialization is therefore String.Empty
            ' afterwards.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_ClaimantTypeDescription Is Nothing Then
                m_ClaimantTypeDescription = String.Empty
            End If
            If m_ClaimantTypeCode Is Nothing Then
                m_ClaimantTypeCode = String.Empty
            End If
            If m_RelationshipTypeDescription Is Nothing Then
                m_RelationshipTypeDescription = String.Empty
            End If
            ' Together with OnSerializingMethod, this keeps each of these fields as String.Empty
            ' in memory while the payload carries no value for it.
            If m_RelationshipTypeCode Is Nothing Then
                m_RelationshipTypeCode = String.Empty
            End If
            If m_DriverExcludeTypeDescription Is Nothing Then
                m_DriverExcludeTypeDescription = String.Empty
            End If
            ' Ends the same seven checks as OnSerializingMethod. A string added to one list but
            ' not the other would be dropped during writing and then left as Nothing.
            If m_DriverExcludeTypeCode Is Nothing Then
                m_DriverExcludeTypeCode = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members that were dropped arrive as Nothing, and this restores String.Empty for these
        ''' seven strings. The other string members can still be Nothing after deserialization.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Runs after all members have been read. A member sent with text keeps that text,
            ' while a member that was omitted or sent as null becomes String.Empty.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_ClaimantTypeDescription Is Nothing Then
                m_ClaimantTypeDescription = String.Empty
            End If
            If m_ClaimantTypeCode Is Nothing Then
                m_ClaimantTypeCode = String.Empty
            End If
            If m_RelationshipTypeDescription Is Nothing Then
                m_RelationshipTypeDescription = String.Empty
            End If
            ' For example, a payload with RelationshipTypeDescription but no RelationshipTypeCode
            ' gives the description as sent and an empty code.
            If m_RelationshipTypeCode Is Nothing Then
                m_RelationshipTypeCode = String.Empty
            End If
            If m_DriverExcludeTypeDescription Is Nothing Then
                m_DriverExcludeTypeDescription = String.Empty
            End If
            If m_DriverExcludeTypeCode Is Nothing Then
                ' Matches the lists in the two serialization callbacks, so these seven strings end
                ' every serialize or deserialize step as String.Empty, never Nothing, whichever
                ' way the data went.
                m_DriverExcludeTypeCode = String.Empty
            End If
        End Sub
#End Region

    End Class
End Namespace
