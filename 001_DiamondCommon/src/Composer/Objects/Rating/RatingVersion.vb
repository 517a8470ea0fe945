Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Composer.Objects.Rating

    ''' <summary>
    ''' A rating version record. Every member uses EmitDefaultValue:=False, so zero, False,
    ''' Date.MinValue and Nothing values are left out of the serialized form and arrive as the type
    ''' default.
    ''' </summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Table("Connection_Composer", "CustomerRatingVersion", "customerratingversion_id", "CustomerRatingVersion", "RatingVersion", New String() {"customerratingversion_id"})>
    Public Class RatingVersion
        Inherits ComponentBase

        ''' <summary>
        ''' Each field carries two names: the DataMember name used in the serialized form and the
        ''' DataField column name. Its property reads the field directly and writes through
        ''' SetFieldValue, or through SetFieldValue2 for three of them. This field sits apart from
        ''' the others because its property overrides a base member.
        ''' </summary>
        <DataMember(Name:="CheckInNum", EmitDefaultValue:=False)>
        <DataField("checkin_num")>
        Protected m_CheckInNum As Integer

#Region "Constructors"

        ''' <summary>
        ''' Initializes a new instance of the RatingVersion class.
        ''' </summary>
        Public Sub New()
            ' These four assignments repeat the Integer default of 0. Every other field starts at
            ' its type default, so on a new instance the four strings handled by the serialization
            ' callbacks and InsightVersion are Nothing. After serializing or deserializing, an
            ' unset value in those four holds String.Empty instead.
            m_CustomerRatingVersionId = 0
            m_CompanyId = 0
            m_StateId = 0
            m_LobId = 0
            ' New instances rate in one pass by default. Data contract deserialization does not
            ' run this constructor, so a received instance holds whatever the payload carries, and
            ' 0 when the member is absent.
            m_NumberOfRatingPasses = 1
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' ComponentId is another name for RatingVersionId. Setting it goes through the
        ''' RatingVersionId setter and its SetFieldValue call, so both names always read the same
        ''' field.
        ''' </summary>
        Public Overrides Property ComponentId() As Integer
            Get
                ' The Table attribute names customerratingversion_id as its key column, while
                ' ComponentId returns RatingVersionId. These are two separate fields, and
                ' CustomerRatingVersionId has its own property.
                Return RatingVersionId
            End Get
            Set(ByVal value As Integer)
                RatingVersionId = value
            End Set
        End Property

        ''' <summary>
        ''' Overrides a base property, so code holding the instance as ComponentBase reads and
        ''' writes this same m_CheckInNum field declared at the top of the class.
        ''' </summary>
        Public Overrides Property CheckInNum() As Integer
            Get
                Return m_CheckInNum
            End Get
            Set(ByVal value As Integer)
                ' CheckInNum, RatingId and RatingVersionKey are set through SetFieldValue2 with
                ' True, unlike the other properties. Keep that call when changing them.
                SetFieldValue2(m_CheckInNum, value, "CheckInNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Compare reads this id in both instances. A value of -1 on the other instance means there
        ''' is no earlier state. This instance's value goes into every header message, for example
        ''' "(42)", and ToString prints it through ComponentId.
        ''' </summary>
        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)>
        <DataField("ratingversion_id")>
        Protected m_RatingVersionId As Integer
        Public Property RatingVersionId As Integer
            Get
                Return m_RatingVersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RatingVersionId, value, "RatingVersionId")
            End Set
        End Property

        ''' <summary>
        ''' ToString prints VersionId after "Version", but Compare does not audit it. A change to it
        ''' alone, between two instances that reach the field comparison, leaves only the Changed
        ''' header.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        <DataField("version_id")>
        Protected m_VersionId As Integer
        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId")
            End Set
        End Property

        ''' <summary>
        ''' Matches the key column named in the Table attribute. The constructor sets it to 0, and
        ''' with EmitDefaultValue:=False an instance still at 0 sends no value and arrives with 0.
        ''' </summary>
        <DataMember(Name:="CustomerRatingVersionId", EmitDefaultValue:=False)>
        <DataField("customerratingversion_id")>
        Protected m_CustomerRatingVersionId As Integer
        Public Property CustomerRatingVersionId As Integer
            Get
                Return m_CustomerRatingVersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CustomerRatingVersionId, value, "CustomerRatingVersionId")
            End Set
        End Property

        ''' <summary>
        ''' RatingId is the one id that Compare audits. The rest, including RatingVersionId and
        ''' RatingVersionKey, yield no entry.
        ''' </summary>
        <DataMember(Name:="RatingId", EmitDefaultValue:=False)>
        <DataField("rating_id")>
        Protected m_RatingId As Integer
        Public Property RatingId As Integer
            Get
                Return m_RatingId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_RatingId, value, "RatingId", True)
            End Set
        End Property

        ''' <summary>
        ''' It is not in the Table attribute's key list, which holds only customerratingversion_id,
        ''' and Compare does not audit it.
        ''' </summary>
        <DataMember(Name:="RatingVersionKey", EmitDefaultValue:=False)>
        <DataField("ratingversion_key")>
        Protected m_RatingVersionKey As Integer
        Public Property RatingVersionKey As Integer
            Get
                Return m_RatingVersionKey
            End Get
            Set(value As Integer)
                SetFieldValue2(m_RatingVersionKey, value, "RatingVersionKey", True)
            End Set
        End Property

        ''' <summary>
        ''' The previous and original references each pair an id with a number in separate Integer
        ''' fields. Compare checks none of the four, and each is omitted from the payload while it
        ''' is 0.
        ''' </summary>
        <DataMember(Name:="PreviousRatingVersionId", EmitDefaultValue:=False)>
        <DataField("previous_ratingversion_id")>
        Protected m_PreviousRatingVersionId As Integer
        Public Property PreviousRatingVersionId As Integer
            Get
                Return m_PreviousRatingVersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PreviousRatingVersionId, value, "PreviousRatingVersionId")
            End Set
        End Property

        <DataMember(Name:="PreviousRatingVersionNum", EmitDefaultValue:=False)>
        <DataField("previous_ratingversion_num")>
        Protected m_PreviousRatingVersionNum As Integer
        Public Property PreviousRatingVersionNum As Integer
            Get
                Return m_PreviousRatingVersionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PreviousRatingVersionNum, value, "PreviousRatingVersionNum")
            End Set
        End Property

        ''' <summary>
        ''' Set independently of the previous pair. Nothing in this class keeps the id and the
        ''' number of a pair consistent with each other.
        ''' </summary>
        <DataMember(Name:="OriginalRatingVersionId", EmitDefaultValue:=False)>
        <DataField("original_ratingversion_id")>
        Protected m_OriginalRatingVersionId As Integer
        Public Property OriginalRatingVersionId As Integer
            Get
                Return m_OriginalRatingVersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_OriginalRatingVersionId, value, "OriginalRatingVersionId")
            End Set
        End Property

        <DataMember(Name:="OriginalRatingVersionNum", EmitDefaultValue:=False)>
        <DataField("original_ratingversion_num")>
        Protected m_OriginalRatingVersionNum As Integer
        Public Property OriginalRatingVersionNum As Integer
            Get
                Return m_OriginalRatingVersionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_OriginalRatingVersionNum, value, "OriginalRatingVersionNum")
            End Set
        End Property

        ''' <summary>
        ''' CompanyId, StateId and LobId are zeroed by the constructor and not audited by Compare,
        ''' so changing any of them leaves no audit entry.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        <DataField("company_id")>
        Protected m_CompanyId As Integer
        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        <DataField("state_id")>
        Protected m_StateId As Integer
        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StateId, value, "StateId")
            End Set
        End Property

        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        <DataField("lob_id")>
        Protected m_LobId As Integer
        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LobId, value, "LobId")
            End Set
        End Property

        ''' <summary>
        ''' One of the four strings normalized by the serialization callbacks. A blank or whitespace
        ''' value is sent as absent, and the receiver sees String.Empty instead of Nothing. Compare
        ''' does not audit it.
        ''' </summary>
        <DataMember(Name:="RateObject", EmitDefaultValue:=False)>
        <DataField("rate_object")>
        Protected m_RateObject As String
        Public Property RateObject As String
            Get
                Return m_RateObject
            End Get
            Set(value As String)
                SetFieldValue(m_RateObject, value, "RateObject")
            End Set
        End Property

        ''' <summary>
        ''' Date.MinValue, the Date default, is left out of the payload and comes back as
        ''' Date.MinValue, so an unset start date survives a round trip unchanged. Compare and
        ''' ToString both read it.
        ''' </summary>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        <DataField("start_date")>
        Protected m_StartDate As Date
        Public Property StartDate As Date
            Get
                Return m_StartDate
            End Get
            Set(value As Date)
                SetFieldValue(m_StartDate, value, "StartDate")
            End Set
        End Property

        ''' <summary>
        ''' Behaves like StartDate: omitted at Date.MinValue, audited by Compare with index 2, and
        ''' printed by ToString.
        ''' </summary>
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        <DataField("end_date")>
        Protected m_EndDate As Date
        Public Property EndDate As Date
            Get
                Return m_EndDate
            End Get
            Set(value As Date)
                SetFieldValue(m_EndDate, value, "EndDate")
            End Set
        End Property

        ''' <summary>
        ''' The two renewal dates are audited with indexes 3 and 4. Neither is printed by ToString.
        ''' </summary>
        <DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)>
        <DataField("ren_eff_date")>
        Protected m_RenewalEffectiveDate As Date
        Public Property RenewalEffectiveDate As Date
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(value As Date)
                SetFieldValue(m_RenewalEffectiveDate, value, "RenewalEffectiveDate")
            End Set
        End Property

        <DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
        <DataField("ren_exp_date")>
        Protected m_RenewalExpirationDate As Date
        Public Property RenewalExpirationDate As Date
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(value As Date)
                SetFieldValue(m_RenewalExpirationDate, value, "RenewalExpirationDate")
            End Set
        End Property

        ''' <summary>
        ''' Normalized by the same three callbacks as RateObject, RateAssemblyName and
        ''' RateClassName.
        ''' </summary>
        <DataMember(Name:="RatingXmlFilename", EmitDefaultValue:=False)>
        <DataField("ratingxmlfilename")>
        Protected m_RatingXmlFilename As String
        Public Property RatingXmlFilename As String
            Get
                Return m_RatingXmlFilename
            End Get
            Set(value As String)
                SetFieldValue(m_RatingXmlFilename, value, "RatingXmlFilename")
            End Set
        End Property

        ''' <summary>
        ''' Paired with RateClassName. Both are strings normalized by the callbacks, and neither is
        ''' audited, so editing them alone leaves Compare with only the Changed header.
        ''' </summary>
        <DataMember(Name:="RateAssemblyName", EmitDefaultValue:=False)>
        <DataField("rate_assemblyname")>
        Protected m_RateAssemblyName As String
        Public Property RateAssemblyName As String
            Get
                Return m_RateAssemblyName
            End Get
            Set(value As String)
                SetFieldValue(m_RateAssemblyName, value, "RateAssemblyName")
            End Set
        End Property

        <DataMember(Name:="RateClassName", EmitDefaultValue:=False)>
        <DataField("rate_classname")>
        Protected m_RateClassName As String
        Public Property RateClassName As String
            Get
                Return m_RateClassName
            End Get
            Set(value As String)
                SetFieldValue(m_RateClassName, value, "RateClassName")
            End Set
        End Property

        ''' <summary>
        ''' Private, unlike every other field here, so a derived class must go through the property
        ''' and its SetFieldValue call to change it. Compare audits it with index 8.
        ''' </summary>
        <DataMember(Name:="ExcludeFromNewBusiness", EmitDefaultValue:=False)>
        <DataField("exclude_from_new_business")>
        Private m_ExcludeFromNewBusiness As Boolean
        Public Property ExcludeFromNewBusiness As Boolean
            Get
                Return m_ExcludeFromNewBusiness
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludeFromNewBusiness, value, "ExcludeFromNewBusiness")
            End Set
        End Property

        <DataMember(Name:="ExcludeFromRenewal", EmitDefaultValue:=False)>
        <DataField("exclude_from_renewal")>
        Protected m_ExcludeFromRenewal As Boolean
        Public Property ExcludeFromRenewal As Boolean
            Get
                Return m_ExcludeFromRenewal
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludeFromRenewal, value, "ExcludeFromRenewal")
            End Set
        End Property

        ''' <summary>
        ''' Only 0 is omitted, so the constructor's 1 is written. For example, a new instance sends
        ''' 1 and the receiver reads 1, while an instance set to 0 sends nothing and the receiver
        ''' reads 0. Compare audits it with index 10.
        ''' </summary>
        <DataMember(Name:="NumberOfRatingPasses", EmitDefaultValue:=False)>
        <DataField("number_of_rating_passes")>
        Protected m_NumberOfRatingPasses As Integer
        Public Property NumberOfRatingPasses As Integer
            Get
                Return m_NumberOfRatingPasses
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfRatingPasses, value, "NumberOfRatingPasses")
            End Set
        End Property

        ''' <summary>
        ''' Holds the raw id. Compare compares the numbers but reports the RoundToType member name,
        ''' passing that name rather than the id as the entry's value.
        ''' </summary>
        <DataMember(Name:="WrittenPremiumRoundToId", EmitDefaultValue:=False)>
        <DataField("writtenpremium_roundto_id")>
        Protected m_WrittenPremiumRoundToId As Integer
        Public Property WrittenPremiumRoundToId As Integer
            Get
                Return m_WrittenPremiumRoundToId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WrittenPremiumRoundToId, value, "WrittenPremiumRoundToId")
            End Set
        End Property

        ''' <summary>
        ''' The getter hands back the stored array itself, so writing into its elements changes this
        ''' instance without passing through SetFieldValue. Nothing is omitted from the payload, but
        ''' an empty array is not the default and is sent. Compare does not audit it.
        ''' </summary>
        <DataMember(Name:="RateConfigData", EmitDefaultValue:=False)>
        <DataField("rate_config_data")>
        Protected m_RateConfigData As Byte()
        Public Property RateConfigData As Byte()
            Get
                Return m_RateConfigData
            End Get
            Set(value As Byte())
                SetFieldValue(m_RateConfigData, value, "RateConfigData")
            End Set
        End Property

        ''' <summary>
        ''' Compare audits it with index 5. It concatenates the Boolean into the message, so the
        ''' message ends in True or False.
        ''' </summary>
        <DataMember(Name:="UseBasePremiumAnnual", EmitDefaultValue:=False)>
        <DataField("usebasepremiumannual")>
        Protected m_UseBasePremiumAnnual As Boolean
        Public Property UseBasePremiumAnnual As Boolean
            Get
                Return m_UseBasePremiumAnnual
            End Get
            Set(value As Boolean)
                SetFieldValue(m_UseBasePremiumAnnual, value, "UseBasePremiumAnnual")
            End Set
        End Property

        ''' <summary>
        ''' Compare concatenates the Byte as its number. For example, a change from 3 to 4 gives
        ''' "Engine Version has been changed to 4" with index 7.
        ''' </summary>
        <DataMember(Name:="EngineVersion", EmitDefaultValue:=False)>
        <DataField("engine_version")>
        Protected m_EngineVersion As Byte
        ''' <summary>
        ''' A Byte, so values range from 0 to 255, and zero is left out of the serialized form.
        ''' </summary>
        Public Property EngineVersion As Byte
            Get
                Return m_EngineVersion
            End Get
            Set(value As Byte)
                SetFieldValue(m_EngineVersion, value, "EngineVersion")
            End Set
        End Property


        ''' <summary>
        ''' Left out of the serialization callbacks. An empty string is still written, since only
        ''' Nothing is a String's default.
        ''' </summary>
        <DataMember(Name:="InsightVersion", EmitDefaultValue:=False)>
        <DataField("insight_version")>
        Protected m_InsightVersion As String
        Public Property InsightVersion As String
            Get
                Return m_InsightVersion
            End Get
            Set(value As String)
                SetFieldValue(m_InsightVersion, value, "InsightVersion")
            End Set
        End Property

        ''' <summary>
        ''' Compare audits it with index 11. The field starts False, which is omitted from the
        ''' payload.
        ''' </summary>
        <DataMember(Name:="BypassRating", EmitDefaultValue:=False)>
        <DataField("bypass_rating")>
        Protected m_BypassRating As Boolean
        Public Property BypassRating As Boolean
            Get
                Return m_BypassRating
            End Get
            Set(value As Boolean)
                SetFieldValue(m_BypassRating, value, "BypassRating")
            End Set
        End Property
        ''' <summary>
        ''' Like the other dates, Date.MinValue is omitted from the payload and arrives as
        ''' Date.MinValue.
        ''' </summary>
        <DataMember(Name:="LastModified", EmitDefaultValue:=False)>
        <DataField("last_modified_date")>
        Protected m_lastModified As Date
        Public Property LastModified As Date
            Get
                Return m_lastModified
            End Get
            Set(value As Date)
                SetFieldValue(m_lastModified, value, "LastModified")
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Builds the audit entries for this instance, with otherRatingVersion treated as the
        ''' earlier state. The first entry is always a header. Created, deleted and undeleted
        ''' results hold only that header.
        ''' </summary>
        Public Function Compare(otherRatingVersion As RatingVersion) As List(Of Ralrolor.RuleEngine.Common.ComponentChanges)
            ' In each call, the fourth argument is 0 for the header and 1 to 12 for field entries
            ' in checking order. InsightVersion and RatingId both pass 12. The last two arguments
            ' are Nothing and 0 in every call.
            Dim changes As New List(Of Ralrolor.RuleEngine.Common.ComponentChanges)

            ' A missing other instance or an id of -1 means there is no earlier state, so the
            ' version is reported as created.
            If (otherRatingVersion Is Nothing) OrElse (otherRatingVersion.RatingVersionId = -1) Then
                ' The Nothing and -1 test comes before any status test, so a deleted instance with
                ' no earlier state is still reported as created.
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "the rating version (" & RatingVersionId &
                ") was created.", "Header", "Created", 0, Nothing, 0)
                Return changes
            ElseIf StatusCode = Common.Enums.StatusCode.Deleted AndAlso otherRatingVersion.StatusCode = Common.Enums.StatusCode.Active Then
                ' Deleted is reported only against an Active earlier state. Any other pair of
                ' statuses, including Deleted against Deleted, falls through to the field
                ' comparison.
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "The rating version (" & RatingVersionId & ") was deleted.", "Header", "Deleted", 0, Nothing, 0)
                Return changes
            ElseIf StatusCode = Common.Enums.StatusCode.Active AndAlso otherRatingVersion.StatusCode = Common.Enums.StatusCode.Deleted Then
                ' Like the deleted case, this returns at once, so field changes made in the same
                ' step are not listed.
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "The rating version (" & RatingVersionId & ") was undeleted.", "Header", "UnDeleted", 0, Nothing, 0)
                Return changes
            Else
                ' The "Changed" header is added before any field is checked, so the list is never
                ' empty. A list holding only this header means no audited field differs. Only the
                ' fields below are audited: the ids other than RatingId, the rate object, the
                ' assembly and class names, the file name, RateConfigData and LastModified produce
                ' no entry.
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Changes made to the rating version (" & RatingVersionId & "):", "Header", "Changed", 0, Nothing, 0)
                ' Dates compare by their full value, so a change in time of day alone also counts
                ' as a change.
                If Not StartDate = otherRatingVersion.StartDate Then
                    ' Each field entry passes its label, the new value and its index. The old
                    ' value does not appear in the message, and concatenation formats the date in
                    ' the current culture.
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Start date has been changed to " & StartDate, "New Start Date", StartDate, 1, Nothing, 0)
                End If
                If Not EndDate = otherRatingVersion.EndDate Then
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "End date has been changed to " & EndDate, "New End Date", EndDate, 2, Nothing, 0)
                End If
                If Not RenewalEffectiveDate = otherRatingVersion.RenewalEffectiveDate Then
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Renewal effective date has been changed to " & RenewalEffectiveDate,
                                                "Renewal Effective Date", RenewalEffectiveDate, 3, Nothing, 0)
                End If
                If Not RenewalExpirationDate = otherRatingVersion.RenewalExpirationDate Then
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Renewal expiration date has been changed to " & RenewalExpirationDate,
                                                "Renewal Expiration Date", RenewalExpirationDate, 4, Nothing, 0)
                End If
                ' Concatenating a Boolean yields True or False, so the message reads, for example,
                ' "Use Base Annual Premium has been changed to True".
                If UseBasePremiumAnnual <> otherRatingVersion.UseBasePremiumAnnual Then
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Use Base Annual Premium has been changed to " & UseBasePremiumAnnual,
                                                "Use Base Annual Premium", UseBasePremiumAnnual, 5, Nothing, 0)
                End If
                ' The comparison uses the raw ids, so moving between two ids that are both
                ' undefined in RoundToType still counts as a change.
                If WrittenPremiumRoundToId <> otherRatingVersion.WrittenPremiumRoundToId Then
                    ' GetName returns Nothing when the id is not a defined RoundToType member. The
                    ' message then ends right after "to ".
                    Dim text As String = System.Enum.GetName(GetType(RoundToType), WrittenPremiumRoundToId)
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Written Premium Round To Id has been changed to " & text,
                                                "Written Premium Round To", text, 6, Nothing, 0)
                End If
                If EngineVersion <> otherRatingVersion.EngineVersion Then
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Engine Version has been changed to " & EngineVersion,
                                                "Engine Version", EngineVersion, 7, Nothing, 0)
                End If
                If ExcludeFromNewBusiness <> otherRatingVersion.ExcludeFromNewBusiness Then
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Exclude from new business has been changed to " &
                                                ExcludeFromNewBusiness, "Exclude From New Business", ExcludeFromNewBusiness, 8, Nothing, 0)
                End If
                If ExcludeFromRenewal <> otherRatingVersion.ExcludeFromRenewal Then
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Exclude from renewal has been changed to " & ExcludeFromRenewal,
                                                "Exclude From Renewal", ExcludeFromRenewal, 9, Nothing, 0)
                End If
                ' "Not a = b" is the same test as the "<>" used elsewhere. A deserialized 0
                ' compared against a constructed 1 counts as a change.
                If Not NumberOfRatingPasses = otherRatingVersion.NumberOfRatingPasses Then
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Number of rating passes has been changed to " & NumberOfRatingPasses,
                                                "Number of Rating Passes", NumberOfRatingPasses, 10, Nothing, 0)
                End If
                If BypassRating <> otherRatingVersion.BypassRating Then
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Bypass Rating has been changed to " & BypassRating,
                                                "Bypass Rating", BypassRating, 11, Nothing, 0)
                End If
                ' The VB string operator treats Nothing and an empty string as equal, so switching
                ' between them records no change.
                If InsightVersion <> otherRatingVersion.InsightVersion Then
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, "Insight version has been changed to " & InsightVersion,
                                                "Insight Version", InsightVersion, 12, Nothing, 0)
                End If
                ' Unlike the other entries, this message names both the old and the new value, for
                ' example "from 4 to 7".
                If Not RatingId = otherRatingVersion.RatingId Then
                    ' String.Format leaves a trailing space after the new value. The entry's value
                    ' argument is the new RatingId only.
                    Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, String.Format("RatingId has been changed from {0} to {1} ", otherRatingVersion.RatingId, RatingId), "RatingId", RatingId, 12, Nothing, 0)
                End If

                ' The list holds the header followed by one entry per differing audited field, in
                ' the order checked.
                Return changes
            End If
        End Function

        ''' <summary>
        ''' ComponentId returns RatingVersionId, so an instance with id 42 and version 3 starts "42;
        ''' Version 3; Start ". An unset date prints the month, day and year of Date.MinValue.
        ''' </summary>
        Public Overrides Function ToString() As String
            ' The "/" in the custom format is replaced by the current culture's date separator, so
            ' the output can differ between cultures.
            Return String.Format("{0}; Version {1}; Start {2}; End {3}", ComponentId, VersionId, StartDate.ToString("MM/dd/yyyy"), EndDate.ToString("MM/dd/yyyy"))
        End Function

        ''' <summary>
        ''' Blank or whitespace-only names are set to Nothing so that EmitDefaultValue:=False drops
        ''' them from the payload.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' InsightVersion is not handled here, so an empty InsightVersion is still written.
            ' These assignments change the instance itself, and OnSerialized then restores
            ' String.Empty.
            If String.IsNullOrWhiteSpace(m_RateObject) Then
                m_RateObject = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_RatingXmlFilename) Then
                m_RatingXmlFilename = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_RateAssemblyName) Then
                m_RateAssemblyName = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_RateClassName) Then
                m_RateClassName = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing. Names dropped during serialization become String.Empty, so a
        ''' whitespace-only value ends up empty on the sending instance too.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' ReferenceEquals matches only Nothing, so strings with text are untouched. A new
            ' instance whose strings were Nothing also ends serialization holding String.Empty, so
            ' sending it changes what it holds.
            If Object.ReferenceEquals(m_RateObject, Nothing) Then
                m_RateObject = String.Empty
            End If

            If Object.ReferenceEquals(m_RatingXmlFilename, Nothing) Then
                m_RatingXmlFilename = String.Empty
            End If

            If Object.ReferenceEquals(m_RateAssemblyName, Nothing) Then
                m_RateAssemblyName = String.Empty
            End If

            If Object.ReferenceEquals(m_RateClassName, Nothing) Then
                m_RateClassName = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members absent from the payload arrive as Nothing. These four are reset to String.Empty,
        ''' so they are never Nothing after deserialization. InsightVersion is not reset and can be
        ''' Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Runs after all members are read. For example, a sender holding "   " as
            ' RateClassName sends nothing, and the receiver ends with String.Empty. A nonblank
            ' value arrives as sent.
            If Object.ReferenceEquals(m_RateObject, Nothing) Then
                m_RateObject = String.Empty
            End If

            If Object.ReferenceEquals(m_RatingXmlFilename, Nothing) Then
                m_RatingXmlFilename = String.Empty
            End If

            If Object.ReferenceEquals(m_RateAssemblyName, Nothing) Then
                m_RateAssemblyName = String.Empty
            End If

            If Object.ReferenceEquals(m_RateClassName, Nothing) Then
                m_RateClassName = String.Empty
            End If
        End Sub

    End Class

End Namespace
