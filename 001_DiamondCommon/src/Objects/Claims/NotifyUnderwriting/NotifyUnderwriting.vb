Namespace Objects.Claims.NotifyUnderwriting

    ''' <summary>
    ''' An object that represents a Claim Notify UW.
    ''' </summary>
    <Serializable()>
    <Diamond.Common.Attributes.DataTable("connection_company", "ClaimNotifyUw", "", New String() {"claimcontrol_id", "claimnotifyuw_num"})>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.NotifyUnderwriting.User))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.NotifyUnderwriting.WorkflowQueue))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.NotifyUnderwriting.Item))>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimNotifyUnderwriting")>
    Partial Public Class NotifyUnderwriting
        Inherits InsTableObject

        ''' <summary>
        ''' The header summary only names the record; it holds a level, a user, remarks and a
        ''' system-generated flag, plus the Users, Queues and Items child collections. The three
        ''' serialization callbacks below write the string fields directly, so SetFieldValue is not
        ''' called for those changes.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace also matches text made only of spaces. Turning these values into
            ' Nothing means EmitDefaultValue False leaves OtherDescription and Remarks out of the
            ' payload rather than sending an empty string. For example, Remarks = "   " is not
            ' sent, and both sender and receiver end up holding "".
            If String.IsNullOrWhiteSpace(m_OtherDescription) Then
                m_OtherDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Remarks) Then
                m_Remarks = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This runs after the write has finished and puts String.Empty back where OnSerializing
        ''' left Nothing, so the live object keeps non-null strings. It cannot tell a field that was
        ''' already Nothing from one cleared just before, so both become "".
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_OtherDescription Is Nothing Then
                m_OtherDescription = String.Empty
            End If
            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A string member missing from the payload leaves its field Nothing after deserialization;
        ''' this replaces it with String.Empty, so readers get "" rather than Nothing. It only runs
        ''' on deserialization and does not cover values assigned later through the properties.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_OtherDescription Is Nothing Then
                m_OtherDescription = String.Empty
            End If
            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Every member in this file uses EmitDefaultValue False. A 0 Int32 or a False Boolean is
        ''' left out of the payload, and the reader gets the type default back, so 0 and False
        ''' round-trip unchanged.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("claimcontrol_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Int32

        ''' <summary>
        ''' Together with claimcontrol_id, this is one of the two columns named on this class's
        ''' DataTable attribute. User, WorkflowQueue, Item, Claimant and Feature all repeat both
        ''' columns, which ties their rows to a record here.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("claimnotifyuw_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNotifyUwNum", EmitDefaultValue:=False)> _
        Protected m_ClaimNotifyUwNum As Int32

        <Diamond.Common.Attributes.DataField("claimnotifyuwlevel_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNotifyUwLevelId", EmitDefaultValue:=False)> _
        Protected m_ClaimNotifyUwLevelId As Int32

        <Diamond.Common.Attributes.DataField("users_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Int32

        <Diamond.Common.Attributes.DataField("other_dscr")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="OtherDescription", EmitDefaultValue:=False)> _
        Protected m_OtherDescription As String

        <Diamond.Common.Attributes.DataField("remarks")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Remarks", EmitDefaultValue:=False)> _
        Protected m_Remarks As String

        <Diamond.Common.Attributes.DataField("is_system_generated")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="SystemGenerated", EmitDefaultValue:=False)> _
        Protected m_SystemGenerated As Boolean

        ''' <summary>
        ''' Gets or sets the claim control id.
        ''' </summary>
        ''' <value>The claim control id.</value>
        ''' <returns>The claim control id.</returns>
        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claim notify uw NUM.
        ''' </summary>
        ''' <value>The claim notify uw NUM.</value>
        ''' <returns>The claim notify uw NUM.</returns>
        Public Property ClaimNotifyUwNum() As Int32
            Get
                Return m_ClaimNotifyUwNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimNotifyUwNum, value, "ClaimNotifyUwNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claim notify uw level id.
        ''' </summary>
        ''' <value>The claim notify uw level id.</value>
        ''' <returns>The claim notify uw level id.</returns>
        Public Property ClaimNotifyUwLevelId() As Int32
            Get
                Return m_ClaimNotifyUwLevelId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimNotifyUwLevelId, value, "ClaimNotifyUwLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the user id.
        ''' </summary>
        ''' <value>The user id.</value>
        ''' <returns>The user id.</returns>
        Public Property UsersId() As Int32
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the other description.
        ''' </summary>
        ''' <value>The other description.</value>
        ''' <returns>The other description.</returns>
        Public Property OtherDescription() As String
            Get
                Return m_OtherDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OtherDescription, value, "OtherDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the remarks.
        ''' </summary>
        ''' <value>The remarks.</value>
        ''' <returns>The remarks.</returns>
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Remarks, value, "Remarks", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets if the notify uw is system generated.
        ''' </summary>
        ''' <value>If the notify uw is system generated.</value>
        ''' <returns>If the notify uw is system generated.</returns>
        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SystemGenerated, value, "SystemGenerated", True)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Users", EmitDefaultValue:=False)>
        Protected m_Users As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.User)
        ''' <summary>
        ''' A Collection of ClaimNotifyUwUsers objects related to this Claim NotifyUw
        ''' </summary>
        ''' <returns>A Collection of ClaimNotifyUwUsers objects related to this NotifyUw</returns>
        Public Property Users() As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.User)
            Get
                ' When the field is Nothing, an empty collection is created and kept. Users
                ' therefore never returns Nothing, including on a new or freshly deserialized
                ' object and through the Children accessor below.
                If m_Users Is Nothing Then m_Users = New InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.User)()
                Return m_Users
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.User))
                SetFieldValue(m_Users, value, "Users", False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Queues", EmitDefaultValue:=False)>
        Protected m_Queues As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.WorkflowQueue)
        ''' <summary>
        ''' A Collection of ClaimNotifyUwWorkflowQueue objects related to this Claim NotifyUw
        ''' </summary>
        ''' <returns>A Collection of ClaimNotifyUwWorkflowQueue objects related to this NotifyUw</returns>
        Public Property Queues() As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.WorkflowQueue)
            Get
                ' Same lazy creation as Users: Queues never returns Nothing.
                If m_Queues Is Nothing Then m_Queues = New InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.WorkflowQueue)()
                Return m_Queues
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.WorkflowQueue))
                SetFieldValue(m_Queues, value, "Queues", False)
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Items", EmitDefaultValue:=False)>
        Protected m_Items As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.Item)
        ''' <summary>
        ''' A Collection of claim Notify Uw Item objects related to this Claim NotifyUw
        ''' </summary>
        ''' <returns>A Collection of claim Notify Uw Item objects related to this NotifyUw</returns>
        Public Property Items() As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.Item)
            Get
                ' Same lazy creation as Users: Items never returns Nothing.
                If m_Items Is Nothing Then m_Items = New InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.Item)()
                Return m_Items
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.Item))
                SetFieldValue(m_Items, value, "Items", False)
            End Set
        End Property

        ''' <summary>
        ''' Not written by binary serialization, and not a DataMember, so it is not written by the
        ''' data contract serializer either. After deserialization the field is Nothing, and
        ''' Children rebuilds it on first access.
        ''' </summary>
        <System.NonSerialized()> _
        Private m_Children As Children(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting)

        ''' <summary>
        ''' Holds child collection objects
        ''' </summary>
        ''' <returns>Children data object</returns>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' The registrations below run only on the first read; the built instance is cached
                ' for the life of the object.
                If m_Children Is Nothing Then
                    ' Built on MyBase.Children, so children registered by the base class are kept
                    ' alongside the three added here.
                    m_Children = New Children(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting)(MyBase.Children)

                    ' The strings "Users", "Queues" and "Items" match the property names, and the
                    ' lambdas go through the properties. A read therefore gets the lazily created
                    ' collection, and a write goes through SetFieldValue. A new child collection
                    ' on this class needs its own Add here or Children will not include it.
                    m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.User))("Users", _
                                                            Function(x) x.Users, _
                                                            Sub(x, y) x.Users = y)
                    m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.WorkflowQueue))("Queues", _
                                                            Function(x) x.Queues, _
                                                            Sub(x, y) x.Queues = y)
                    m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.Item))("Items", _
                                                            Function(x) x.Items, _
                                                            Sub(x, y) x.Items = y)
                End If
                Return m_Children
            End Get
        End Property

    End Class

    ''' <summary>
    ''' An object that represents a ClaimNotifyUwClaimants 
    ''' </summary>
    <Serializable()>
    <Diamond.Common.Attributes.DataTable("connection_company", "ClaimantNotifyUw", "", New String() {"claimcontrol_id", "claimant_num", "claimnotifyuw_num"})>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimNotifyUnderwritingClaimant")>
    Public Class Claimant
        Inherits InsObject

        ''' <summary>
        ''' Links one claimant, by claimant_num, to one notify underwriting record under the same
        ''' claimcontrol_id; all three fields are named on the DataTable attribute. Unlike
        ''' NotifyUnderwriting, it inherits InsObject and is not registered in that class's Children
        ''' or KnownType lists.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("claimcontrol_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32

        <Diamond.Common.Attributes.DataField("claimant_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Int32

        <Diamond.Common.Attributes.DataField("claimnotifyuw_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNotifyUwNum", EmitDefaultValue:=False)>
        Protected m_ClaimNotifyUwNum As Int32

        ''' <summary>
        ''' Gets or sets the claim control id.
        ''' </summary>
        ''' <value>The claim control id.</value>
        ''' <returns>The claim control id.</returns>
        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claimant num.
        ''' </summary>
        ''' <value>The claimant num.</value>
        ''' <returns>The claimant num.</returns>
        Public Property ClaimantNum() As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claim notify uw NUM.
        ''' </summary>
        ''' <value>The claim notify uw NUM.</value>
        ''' <returns>The claim notify uw NUM.</returns>
        Public Property ClaimNotifyUwNum() As Int32
            Get
                Return m_ClaimNotifyUwNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimNotifyUwNum, value, "ClaimNotifyUwNum", True)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' An object that represents a ClaimFeatureNotifyUw 
    ''' </summary>
    <Serializable()>
    <Diamond.Common.Attributes.DataTable("connection_company", "ClaimFeatureNotifyUw", "", New String() {"claimcontrol_id", "claimant_num", "claimfeature_num", "claimnotifyuw_num"})>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimNotifyUnderwritingFeature")>
    Public Class Feature
        Inherits InsObject

        ''' <summary>
        ''' Same link as Claimant, one level down: the DataTable column list adds claimfeature_num
        ''' after claimant_num.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("claimcontrol_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32

        <Diamond.Common.Attributes.DataField("claimant_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Int32

        ''' <summary>
        ''' The column is claimfeature_num but the data member name is FeatureNum, so the wire name
        ''' and the column name are set separately.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("claimfeature_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="FeatureNum", EmitDefaultValue:=False)>
        Protected m_FeatureNum As Int32

        <Diamond.Common.Attributes.DataField("claimnotifyuw_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNotifyUwNum", EmitDefaultValue:=False)>
        Protected m_ClaimNotifyUwNum As Int32

        ''' <summary>
        ''' Gets or sets the claim control id.
        ''' </summary>
        ''' <value>The claim control id.</value>
        ''' <returns>The claim control id.</returns>
        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claimant num.
        ''' </summary>
        ''' <value>The claimant num.</value>
        ''' <returns>The claimant num.</returns>
        Public Property ClaimantNum() As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the feature num.
        ''' </summary>
        ''' <value>The feature num.</value>
        ''' <returns>The feature num.</returns>
        Public Property FeatureNum() As Int32
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_FeatureNum, value, "FeatureNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claim notify uw NUM.
        ''' </summary>
        ''' <value>The claim notify uw NUM.</value>
        ''' <returns>The claim notify uw NUM.</returns>
        Public Property ClaimNotifyUwNum() As Int32
            Get
                Return m_ClaimNotifyUwNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimNotifyUwNum, value, "ClaimNotifyUwNum", True)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' An object that represents a claim Notify Uw Item objects
    ''' </summary>
    <Serializable()>
    <Diamond.Common.Attributes.DataTable("connection_company", "ClaimNotifyUwItem", "", New String() {"claimcontrol_id", "claimnotifyuw_num", "claimnotifyuwtype_id"})>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimNotifyUnderwritingItem")>
    Public Class Item
        Inherits InsObject

        ''' <summary>
        ''' One checklist entry of a notify underwriting record. Its DataTable column list ends with
        ''' claimnotifyuwtype_id, where User and WorkflowQueue use a running number of their own.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("claimcontrol_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32

        <Diamond.Common.Attributes.DataField("claimnotifyuw_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNotifyUwNum", EmitDefaultValue:=False)>
        Protected m_ClaimNotifyUwNum As Int32

        <Diamond.Common.Attributes.DataField("claimnotifyuwtype_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNotifyUwTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimNotifyUwTypeId As Int32

        ''' <summary>
        ''' Selected is not in the DataTable column list. An unselected item sends no Selected
        ''' member and is read back as False.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("selected")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Selected", EmitDefaultValue:=False)>
        Protected m_Selected As Boolean

        ''' <summary>
        ''' Gets or sets the claim control id.
        ''' </summary>
        ''' <value>The claim control id.</value>
        ''' <returns>The claim control id.</returns>
        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claim notify uw NUM.
        ''' </summary>
        ''' <value>The claim notify uw NUM.</value>
        ''' <returns>The claim notify uw NUM.</returns>
        Public Property ClaimNotifyUwNum() As Int32
            Get
                Return m_ClaimNotifyUwNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimNotifyUwNum, value, "ClaimNotifyUwNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claim notify uw type id.
        ''' </summary>
        ''' <value>The claim notify uw type id.</value>
        ''' <returns>The claim notify uw type id.</returns>
        Public Property ClaimNotifyUwTypeId() As Int32
            Get
                Return m_ClaimNotifyUwTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimNotifyUwTypeId, value, "ClaimNotifyUwTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets whether the item is selected.
        ''' </summary>
        ''' <value>Whether the item is selected.</value>
        ''' <returns>Whether the item is selected.</returns>
        Public Property Selected() As Boolean
            Get
                Return m_Selected
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Selected, value, "Selected", True)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' An object that represents a ClaimNotifyUwUsers 
    ''' </summary>
    <Serializable()>
    <Diamond.Common.Attributes.DataTable("connection_company", "ClaimNotifyUwUsers", "", New String() {"claimcontrol_id", "claimnotifyuw_num", "claimnotifyuwusers_num", "users_id"})>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0ClaimNotifyUnderwriting", Name:="ClaimNotifyUnderwritingUser")>
    Public Class User
        Inherits InsObject

        ''' <summary>
        ''' The data contract namespace on this class is not the one the other records in this file
        ''' use. Serialized User elements carry that namespace, so both ends must use the same one
        ''' to match.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("claimcontrol_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32

        <Diamond.Common.Attributes.DataField("claimnotifyuw_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNotifyUwNum", EmitDefaultValue:=False)>
        Protected m_ClaimNotifyUwNum As Int32

        ''' <summary>
        ''' The DataTable column list for this record holds both this running number and users_id.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("claimnotifyuwusers_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNotifyUwUsersNum", EmitDefaultValue:=False)>
        Protected m_ClaimNotifyUwUsersNum As Int32

        <Diamond.Common.Attributes.DataField("users_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Int32

        ''' <summary>
        ''' With no DataField attribute, UsersName travels in the data contract but is not mapped to
        ''' a column of ClaimNotifyUwUsers. A Nothing name is left out of the payload and read back
        ''' as Nothing; no callback here turns it into "".
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UsersName", EmitDefaultValue:=False)>
        Protected m_UsersName As String

        ''' <summary>
        ''' Gets or sets the claim control id.
        ''' </summary>
        ''' <value>The claim control id.</value>
        ''' <returns>The claim control id.</returns>
        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claim notify uw NUM.
        ''' </summary>
        ''' <value>The claim notify uw NUM.</value>
        ''' <returns>The claim notify uw NUM.</returns>
        Public Property ClaimNotifyUwNum() As Int32
            Get
                Return m_ClaimNotifyUwNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimNotifyUwNum, value, "ClaimNotifyUwNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claim notify uw user NUM.
        ''' </summary>
        ''' <value>The claim notify uw user NUM.</value>
        ''' <returns>The claim notify uw user NUM.</returns>
        Public Property ClaimNotifyUwUsersNum() As Int32
            Get
                Return m_ClaimNotifyUwUsersNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimNotifyUwUsersNum, value, "ClaimNotifyUwUsersNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the user id.
        ''' </summary>
        ''' <value>The user id.</value>
        ''' <returns>The user id.</returns>
        Public Property UsersId() As Int32
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the User Name
        ''' </summary>
        ''' <value>The user name.</value>
        ''' <returns>The user name.</returns>
        Public Property UsersName() As String
            Get
                Return m_UsersName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UsersName, value, "UsersName", True)
            End Set
        End Property

    End Class

    ''' <summary>
    ''' An object that represents a ClaimNotifyUwWorkflowQueues 
    ''' </summary>
    <Serializable()>
    <Diamond.Common.Attributes.DataTable("connection_company", "ClaimNotifyUwWorkflowQueues", "", New String() {"claimcontrol_id", "claimnotifyuw_num", "claimnotifyuwworkflowqueues_num", "workflowqueue_id"})>
    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimNotifyUnderwritingWorkflowQueue")>
    Public Class WorkflowQueue
        Inherits InsObject

        ''' <summary>
        ''' Laid out like User: the DataTable column list holds both claimnotifyuwworkflowqueues_num
        ''' and workflowqueue_id after the two parent columns.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("claimcontrol_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32

        <Diamond.Common.Attributes.DataField("claimnotifyuw_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNotifyUwNum", EmitDefaultValue:=False)>
        Protected m_ClaimNotifyUwNum As Int32

        <Diamond.Common.Attributes.DataField("claimnotifyuwworkflowqueues_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNotifyUwWorkflowQueuesNum", EmitDefaultValue:=False)>
        Protected m_ClaimNotifyUwWorkflowQueuesNum As Int32

        <Diamond.Common.Attributes.DataField("workflowqueue_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowQueueId", EmitDefaultValue:=False)>
        Protected m_WorkflowQueueId As Int32

        ''' <summary>
        ''' With no DataField attribute, WorkflowQueueName travels in the data contract but is not
        ''' mapped to a column of ClaimNotifyUwWorkflowQueues. A Nothing name is left out of the
        ''' payload and read back as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowQueueName", EmitDefaultValue:=False)>
        Protected m_WorkflowQueueName As String

        ''' <summary>
        ''' Gets or sets the claim control id.
        ''' </summary>
        ''' <value>The claim control id.</value>
        ''' <returns>The claim control id.</returns>
        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claim notify uw NUM.
        ''' </summary>
        ''' <value>The claim notify uw NUM.</value>
        ''' <returns>The claim notify uw NUM.</returns>
        Public Property ClaimNotifyUwNum() As Int32
            Get
                Return m_ClaimNotifyUwNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimNotifyUwNum, value, "ClaimNotifyUwNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the claim notify uw workflow queues NUM.
        ''' </summary>
        ''' <value>The claim notify uw workflow queues NUM.</value>
        ''' <returns>The claim notify uw workflow queues NUM.</returns>
        Public Property ClaimNotifyUwWorkflowQueuesNum() As Int32
            Get
                Return m_ClaimNotifyUwWorkflowQueuesNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimNotifyUwWorkflowQueuesNum, value, "ClaimNotifyUwWorkflowQueuesNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the workflow queue id.
        ''' </summary>
        ''' <value>The workflow queue id.</value>
        ''' <returns>The workflow queue id.</returns>
        Public Property WorkflowQueueId() As Int32
            Get
                Return m_WorkflowQueueId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_WorkflowQueueId, value, "WorkflowQueueId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the workflow queue name.
        ''' </summary>
        ''' <value>The workflow queue name.</value>
        ''' <returns>The workflow queue name.</returns>
        Public Property WorkflowQueueName() As String
            Get
                Return m_WorkflowQueueName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WorkflowQueueName, value, "WorkflowQueueName", True)
            End Set
        End Property

    End Class

End Namespace
