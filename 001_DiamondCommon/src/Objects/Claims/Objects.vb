' Defines two serializable claim data objects: PersonnelData, which holds a claim's integer staff
' and queue identifiers plus a collection of restricted users, and ReportedBy, which records the
' reporting date, reporter and method for a claim line. Every property setter hands the backing
' field, the new value and the property name to the inherited SetFieldValue rather than assigning
' the field directly. PersonnelData exposes its restricted-user collection to the base class
' through a lazily built Children registry. ReportedBy swaps its reported date between an empty
' and a nothing state around serialization, so in-memory code sees an empty date while the
' serializer sees the nothing state.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy

Namespace Objects.Claims

    <DataContract(Name:="ClaimPersonnelPersonnelData", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    <KnownType(GetType(PersonnelUserRestrict))>
    Partial Public Class PersonnelData
        Inherits Objects.InsObject

#Region " Private Variables "
        ''' <summary>
        ''' Every Integer member here uses EmitDefaultValue False, so the data contract serializer
        ''' leaves a value of 0 out of the output and it reads back as 0; a 0 therefore cannot be
        ''' told apart from a value that was never sent.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Private m_ClaimFeatureNum As Integer
        <DataMember(Name:="ClaimOfficeId", EmitDefaultValue:=False)> Private m_ClaimOfficeId As Integer
        ''' <summary>
        ''' The contract names "AdminId" and "PrevAdminId" differ from the field and property names;
        ''' readers of the serialized form see the contract name, so changing Name here alters the
        ''' wire format while renaming the property does not.
        ''' </summary>
        <DataMember(Name:="AdminId", EmitDefaultValue:=False)> Private m_AdministratorId As Integer
        ''' <summary>
        ''' From here down, each role comes as a current id and a Prev id pair; the setters below do
        ''' not copy the current value into the Prev field when it changes, so each member of a pair
        ''' is set on its own.
        ''' </summary>
        <DataMember(Name:="PrevAdminId", EmitDefaultValue:=False)> Private m_PrevAdministratorId As Integer
        <DataMember(Name:="AssistantId", EmitDefaultValue:=False)> Private m_AssistantId As Integer
        <DataMember(Name:="PrevAssistantId", EmitDefaultValue:=False)> Private m_PrevAssistantId As Integer
        <DataMember(Name:="InsideAdjusterId", EmitDefaultValue:=False)> Private m_InsideAdjusterId As Integer
        <DataMember(Name:="PrevInsideAdjusterId", EmitDefaultValue:=False)> Private m_PrevInsideAdjusterId As Integer
        <DataMember(Name:="OutsideAdjusterId", EmitDefaultValue:=False)> Private m_OutsideAdjusterId As Integer
        <DataMember(Name:="PrevOutsideAdjusterId", EmitDefaultValue:=False)> Private m_PrevOutsideAdjusterId As Integer
        <DataMember(Name:="SubrogationAdjusterId", EmitDefaultValue:=False)> Private m_SubrogationAdjusterId As Integer
        <DataMember(Name:="PrevSubrogationAdjusterId", EmitDefaultValue:=False)> Private m_PrevSubrogationAdjusterId As Integer
        <DataMember(Name:="SIUAdjusterId", EmitDefaultValue:=False)> Private m_SIUAdjusterId As Integer
        <DataMember(Name:="PrevSIUAdjusterId", EmitDefaultValue:=False)> Private m_PrevSIUAdjusterId As Integer
        <DataMember(Name:="SalvageAdjusterId", EmitDefaultValue:=False)> Private m_SalvageAdjusterId As Integer
        <DataMember(Name:="PrevSalvageAdjusterId", EmitDefaultValue:=False)> Private m_PrevSalvageAdjusterId As Integer
        <DataMember(Name:="AOBAdjusterId", EmitDefaultValue:=False)> Private m_AOBAdjusterId As Integer
        <DataMember(Name:="PrevAOBAdjusterId", EmitDefaultValue:=False)> Private m_PrevAOBAdjusterId As Integer
        ''' <summary>
        ''' WorkflowQueueId and UsersId stand alone, with no Prev counterpart.
        ''' </summary>
        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)> Private m_WorkflowQueueId As Integer
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
        ''' <summary>
        ''' Marked NonSerialized and not a data member, so it is never written; on a deserialized
        ''' object it starts as Nothing and the Children property rebuilds it on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of PersonnelData)
#End Region

#Region " Accessible Properties "
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                ' Every scalar setter in this file passes True as the last argument while
                ' RestrictedUsers passes False; the flag is interpreted inside SetFieldValue, so a
                ' new property should match the pattern of the kind of member it is.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property
        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property
        Public Property ClaimFeatureNum As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimOfficeId As Integer
            Get
                Return m_ClaimOfficeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimOfficeId, value, "ClaimOfficeId", True)
            End Set
        End Property

        Public Property AdministratorId As Integer
            Get
                Return m_AdministratorId
            End Get
            Set(value As Integer)
                ' The name string given to SetFieldValue is the property name "AdministratorId",
                ' not the contract name "AdminId"; the two naming schemes are kept separately.
                SetFieldValue(m_AdministratorId, value, "AdministratorId", True)
            End Set
        End Property
        Public Property PrevAdministratorId As Integer
            Get
                Return m_PrevAdministratorId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrevAdministratorId, value, "PrevAdministratorId", True)
            End Set
        End Property
        Public Property AssistantId As Integer
            Get
                Return m_AssistantId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AssistantId, value, "AssistantId", True)
            End Set
        End Property
        Public Property PrevAssistantId As Integer
            Get
                Return m_PrevAssistantId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrevAssistantId, value, "PrevAssistantId", True)
            End Set
        End Property
        Public Property InsideAdjusterId As Integer
            Get
                Return m_InsideAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_InsideAdjusterId, value, "InsideAdjusterId", True)
            End Set
        End Property
        Public Property PrevInsideAdjusterId As Integer
            Get
                Return m_PrevInsideAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrevInsideAdjusterId, value, "PrevInsideAdjusterId", True)
            End Set
        End Property
        Public Property OutsideAdjusterId As Integer
            Get
                Return m_OutsideAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_OutsideAdjusterId, value, "OutsideAdjusterId", True)
            End Set
        End Property
        Public Property PrevOutsideAdjusterId As Integer
            Get
                Return m_PrevOutsideAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrevOutsideAdjusterId, value, "PrevOutsideAdjusterId", True)
            End Set
        End Property
        Public Property SubrogationAdjusterId As Integer
            Get
                Return m_SubrogationAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SubrogationAdjusterId, value, "SubrogationAdjusterId", True)
            End Set
        End Property
        Public Property PrevSubrogationAdjusterId As Integer
            Get
                Return m_PrevSubrogationAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrevSubrogationAdjusterId, value, "PrevSubrogationAdjusterId", True)
            End Set
        End Property
        Public Property SIUAdjusterId As Integer
            Get
                Return m_SIUAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SIUAdjusterId, value, "SIUAdjusterId", True)
            End Set
        End Property
        Public Property PrevSIUAdjusterId As Integer
            Get
                Return m_PrevSIUAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrevSIUAdjusterId, value, "PrevSIUAdjusterId", True)
            End Set
        End Property
        Public Property SalvageAdjusterId As Integer
            Get
                Return m_SalvageAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SalvageAdjusterId, value, "SalvageAdjusterId", True)
            End Set
        End Property
        Public Property PrevSalvageAdjusterId As Integer
            Get
                Return m_PrevSalvageAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrevSalvageAdjusterId, value, "PrevSalvageAdjusterId", True)
            End Set
        End Property
        Public Property AOBAdjusterId As Integer
            Get
                Return m_AOBAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AOBAdjusterId, value, "AOBAdjusterId", True)
            End Set
        End Property
        Public Property PrevAOBAdjusterId As Integer
            Get
                Return m_PrevAOBAdjusterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PrevAOBAdjusterId, value, "PrevAOBAdjusterId", True)
            End Set
        End Property
        ''' <summary>
        ''' The queue id follows the same 0-means-omitted rule as the staff ids above.
        ''' </summary>
        Public Property WorkflowQueueId As Integer
            Get
                Return m_WorkflowQueueId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WorkflowQueueId, value, "WorkflowQueueId", True)
            End Set
        End Property
        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property
        ''' <summary>
        ''' Declared beside its property, and Protected unlike the other fields here, so a subclass
        ''' can read the field directly and see Nothing, bypassing the lazy creation in the getter;
        ''' with EmitDefaultValue False a Nothing collection is omitted on write and reads back as
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="RestrictedUsers", EmitDefaultValue:=False)>
        Protected m_Restrict As InsCollection(Of PersonnelUserRestrict)
        Public Overloads Property RestrictedUsers() As InsCollection(Of PersonnelUserRestrict)
            Get
                ' Lazy creation means this getter never returns Nothing; reading RestrictedUsers
                ' on a new or freshly deserialized object creates an empty collection and stores
                ' it straight into the field without going through SetFieldValue.
                If m_Restrict Is Nothing Then m_Restrict = New InsCollection(Of PersonnelUserRestrict)
                Return m_Restrict
            End Get
            Set(value As InsCollection(Of PersonnelUserRestrict))
                ' Passes False instead of True; the setter also accepts Nothing, which the next
                ' read of the property replaces with a new empty collection.
                SetFieldValue(m_Restrict, value, "RestrictedUsers", False)
            End Set
        End Property
        ''' <summary>
        ''' Overrides the base Children so that RestrictedUsers is registered as a named child entry
        ''' on top of whatever the base class registers.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once per instance and cached; since the field is not serialized, each
                ' deserialized copy builds its own registry on first access.
                If m_Children Is Nothing Then
                    ' Seeding with MyBase.Children keeps the base class's entries visible through
                    ' this override; building a fresh registry without it would hide them.
                    m_Children = New Children(Of PersonnelData)(MyBase.Children)
                    ' The key "RestrictedUsers" equals both the property name and the data member
                    ' name; the getter lambda goes through the lazy property, so it never yields
                    ' Nothing, and the setter lambda goes through the property setter and
                    ' SetFieldValue.
                    m_Children.Add(Of Objects.InsCollection(Of PersonnelUserRestrict))("RestrictedUsers", Function(x) x.RestrictedUsers, Sub(x, y) x.RestrictedUsers = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

#Region " Methods "
        ''' <summary>
        ''' Left empty because no PersonnelData member needs the empty-to-nothing swap that
        ''' ReportedBy does: all are Integers or a collection the getter recreates when missing.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Frameworks Specific (Implement for better performance)...
            'Do not call base through here.  This is done automatically in a deep call.

        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Frameworks Specific (Implement for better performance)...
            'Do not call base through here.  This is done automatically in a deep call.

        End Sub
        ''' <summary>
        ''' Also empty; RestrictedUsers may come back as Nothing after reading, which the getter
        ''' handles by creating the collection on demand.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Frameworks Specific (Implement for better performance)...
            'Do not call base through here.  This is done automatically in a deep call.

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Derives from Entity rather than InsObject, and the DataTable attribute names
    ''' ClaimLnReportedBy with claimlnmaster_id, claimlnimage_num and claimlnreportedby_num as its
    ''' key column list.
    ''' </summary>
    <DataContract(Name:="ClaimReportedBy", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    <DataTable("connection_company", "ClaimLnReportedBy", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimlnreportedby_num"})>
    Public Class ReportedBy
        Inherits Entity


#Region " Private Variables "
        ''' <summary>
        ''' PolicyId, PolicyImageNum and ClaimControlId carry no DataField attribute, so among this
        ''' class's own attributes only the three key fields below are tied to columns; these three
        ''' travel only through the data contract.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        ''' <summary>
        ''' The column names in these three DataField attributes are exactly the key list in the
        ''' class's DataTable attribute; renaming one without the other breaks that match.
        ''' </summary>
        <DataField("claimlnmaster_id")>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> Protected m_ClaimLnMasterId As Integer
        <DataField("claimlnimage_num")>
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> Protected m_ClaimLnImageNum As Integer
        <DataField("claimlnreportedby_num")>
        <DataMember(Name:="ClaimLnReportedByNum", EmitDefaultValue:=False)> Protected m_ClaimLnReportedByNum As Integer
        ''' <summary>
        ''' Held as an empty InsDateTime in memory and switched to its nothing state only while
        ''' being written; see the serialization hooks below.
        ''' </summary>
        <DataMember(Name:="ReportedDate", EmitDefaultValue:=False)> Protected m_ReportedDate As InsDateTime
        <DataMember(Name:="ClaimReportedById", EmitDefaultValue:=False)> Protected m_ClaimReportedById As Integer
        <DataMember(Name:="ClaimReportedByMethodId", EmitDefaultValue:=False)> Protected m_ClaimReportedByMethodId As Integer
#End Region

#Region " Accessible Properties "
        ''' <summary>
        ''' ReportedBy's setters follow the same pattern as PersonnelData's, each passing True to
        ''' SetFieldValue with the property name.
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimLnMasterId As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId", True)
            End Set
        End Property

        Public Property ClaimLnImageNum As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum", True)
            End Set
        End Property

        Public Property ClaimLnReportedByNum As Integer
            Get
                Return m_ClaimLnReportedByNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLnReportedByNum, value, "ClaimLnReportedByNum", True)
            End Set
        End Property

        Public Property ReportedDate As InsDateTime
            Get
                Return m_ReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReportedDate, value, "ReportedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Reporter and method ids are plain integers, so a 0 here is omitted on write like every
        ''' other Integer member.
        ''' </summary>
        Public Property ClaimReportedById As Integer
            Get
                Return m_ClaimReportedById
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimReportedById, value, "ClaimReportedById", True)
            End Set
        End Property

        Public Property ClaimReportedByMethodId As Integer
            Get
                Return m_ClaimReportedByMethodId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimReportedByMethodId, value, "ClaimReportedByMethodId", True)
            End Set
        End Property
#End Region

#Region " Methods "
        ''' <summary>
        ''' Runs just before writing: an empty reported date is put into its nothing state so the
        ''' serialized form carries that state instead of an empty date. It changes the live object,
        ''' which is why the OnSerialized hook has to undo it.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Frameworks Specific (Implement for better performance)...
            'Do not call base through here.  This is done automatically in a deep call.
            If m_ReportedDate.IsEmpty Then m_ReportedDate.SetToNothing()
        End Sub
        ''' <summary>
        ''' Runs after writing and reverses the swap, so code that keeps using the object after
        ''' serialization sees an empty date again; without this the object would stay in the
        ''' nothing state.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Frameworks Specific (Implement for better performance)...
            'Do not call base through here.  This is done automatically in a deep call.
            If m_ReportedDate.IsNothing Then m_ReportedDate.SetToEmpty()
        End Sub
        ''' <summary>
        ''' A date that arrives in the nothing state is turned back into an empty date, so a
        ''' deserialized object presents the same empty form that callers see on objects that were
        ''' only serialized.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Frameworks Specific (Implement for better performance)...
            'Do not call base through here.  This is done automatically in a deep call.
            If m_ReportedDate.IsNothing Then m_ReportedDate.SetToEmpty()
        End Sub


#End Region

    End Class
End Namespace
