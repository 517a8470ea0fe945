Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Objects

Namespace PolicyControlService.GetLimitedPolicyData
    ''' <summary>
    ''' Policy and Policy Image data fetch for limited quote application
    ''' </summary>
    ''' <remarks>
    ''' The CallContext header contains Application data.
    ''' </remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Policy Id
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        ''' <summary>
        ''' Zero is the default and is not written. A PolicyId of 0 and an absent PolicyId look the
        ''' same to the receiver.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Policy Image Number if this is an enhancement request
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' Left at 0, the image number is omitted and the receiver reads 0.
        ''' </summary>
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Message body for the GetLimitedPolicyData Response
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' PolicyImage object
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Protected m_PolicyImage As Policy.Image
        ''' <summary>
        ''' A Nothing image is omitted and arrives as Nothing, so readers of this response can get
        ''' Nothing here.
        ''' </summary>
        Public Property PolicyImage() As Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Policy.Image)
                m_PolicyImage = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The GetLimitedPolicyData service Request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="GetLimitedPolicyData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The GetLimitedPolicyData Response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="GetLimitedPolicyData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace PolicyControlService.GetPolicyData
    ''' <summary>
    ''' Policy and Policy Image data fetch
    ''' </summary>
    ''' <remarks>
    ''' The CallContext header contains Application data.
    ''' </remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Policy Id
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        ''' <summary>
        ''' Same rule as the limited fetch: 0 is not sent and reads back as 0.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Policy Image Number if this is an enhancement request
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' An image number of 0 is not written and is indistinguishable from an unset one.
        ''' </summary>
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Message body for the GetPolicyData Response
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' PolicyImage object
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Protected m_PolicyImage As Policy.Image
        ''' <summary>
        ''' Nothing is omitted, so the receiver sees Nothing when no image was set.
        ''' </summary>
        Public Property PolicyImage() As Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Policy.Image)
                m_PolicyImage = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The GetPolicyData service Request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="GetPolicyData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The GetPolicyData Response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="GetPolicyData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace PolicyControlService.LoadNotificationRecords
    ''' <summary>
    ''' Notification Records Request
    ''' </summary>
    ''' <remarks>
    ''' The CallContext header contains Application data.
    ''' </remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Policy Number for which Notification Records is required is required
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String
        ''' <summary>
        ''' Only Nothing is omitted. An empty string is not the default for String, so it is still
        ''' sent and arrives as an empty string.
        ''' </summary>
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                m_PolicyNumber = value
            End Set
        End Property

        ''' <summary>
        ''' Policy Image Number if this is an enhancement request
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' Zero is omitted and reads back as 0.
        ''' </summary>
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' Claim Number for which Notification Records is required
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> Protected m_ClaimNumber As String
        ''' <summary>
        ''' Like PolicyNumber, Nothing is dropped from the message but an empty string is sent.
        ''' </summary>
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                m_ClaimNumber = value
            End Set
        End Property


        ''' <summary>
        ''' Notification Type Id for which Notification Records is required is required
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="NotificationTypeId", EmitDefaultValue:=False)> Protected m_NotificationTypeId As Integer
        ''' <summary>
        ''' A type id of 0 is not written, so the receiver cannot tell 0 from a missing id.
        ''' </summary>
        Public Property NotificationTypeId() As Integer
            Get
                Return m_NotificationTypeId
            End Get
            Set(ByVal value As Integer)
                m_NotificationTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Notification Status Id for which Notification Records is required is required
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="NotificationStatusId", EmitDefaultValue:=False)> Protected m_NotificationStatusId As Integer
        ''' <summary>
        ''' A status id of 0 is not written, so the receiver cannot tell 0 from a missing id.
        ''' </summary>
        Public Property NotificationStatusId() As Integer
            Get
                Return m_NotificationStatusId
            End Get
            Set(ByVal value As Integer)
                m_NotificationStatusId = value
            End Set
        End Property

        ''' <summary>
        ''' Start date for range for which Notification Records is required is required
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)> Protected m_StartDate As Date
        ''' <summary>
        ''' An unset Date holds Date.MinValue, which is the default and is left out of the message.
        ''' An unset StartDate arrives as Date.MinValue.
        ''' </summary>
        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Date)
                m_StartDate = value
            End Set
        End Property

        ''' <summary>
        ''' End date for range for which Notification Records is required is required
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)> Protected m_EndDate As Date
        ''' <summary>
        ''' Date.MinValue is omitted here too. A range with no EndDate arrives with EndDate equal to
        ''' Date.MinValue.
        ''' </summary>
        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Date)
                m_EndDate = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Message body for the Load Notification Records Response
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The NotificationQueue collection
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="NotificationQueueRecords", EmitDefaultValue:=False)> Protected m_NotificationQueueRecords As Objects.InsCollection(Of Policy.NotificationQueue)
        ''' <summary>
        ''' A Nothing collection is omitted and arrives as Nothing. An empty one is sent as empty.
        ''' </summary>
        Public Property NotificationQueueRecords() As Objects.InsCollection(Of Policy.NotificationQueue)
            Get
                Return m_NotificationQueueRecords
            End Get
            Set(ByVal value As Objects.InsCollection(Of Policy.NotificationQueue))
                m_NotificationQueueRecords = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The Load Notification Records Request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadNotificationRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The Load Notification Records Response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadNotificationRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace PolicyControlService.LoadPolicyChecklist
    ''' <summary>
    ''' Message body for the Policy Checklist Request
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The id of the policy
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer
        ''' <summary>
        ''' A PolicyId of 0 is not written and reads back as 0.
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Message body for the Policy Checklist Response
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A list of current checklistitems for the policy.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ChecklistIems", EmitDefaultValue:=False)>
        Protected m_ChecklistItems As Objects.InsCollection(Of Policy.PolicyChecklistItem)
        ''' <summary>
        ''' The wire name is spelled ChecklistIems, the same spelling used in
        ''' SavePolicyChecklistItems. Callers match on that exact text.
        ''' </summary>
        Public Property ChecklistItems As Objects.InsCollection(Of Policy.PolicyChecklistItem)
            Get
                ' The getter never returns Nothing. The first read of an unset list stores a new
                ' empty collection. Reading the property before the response is sent turns what
                ' would be an omitted member into an empty list.
                If m_ChecklistItems Is Nothing Then
                    m_ChecklistItems = New Objects.InsCollection(Of Policy.PolicyChecklistItem)
                End If
                Return m_ChecklistItems
            End Get
            Set(value As Objects.InsCollection(Of Policy.PolicyChecklistItem))
                m_ChecklistItems = value
            End Set
        End Property
        ''' <summary>
        ''' Whether or not the transaction was successful
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Protected m_Success As Boolean
        ''' <summary>
        ''' False is not written. A missing Success always reads as False, the same as a reported
        ''' failure.
        ''' </summary>
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The Policy Checklist Request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadPolicyChecklist.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The Policy Checklist Response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadPolicyChecklist.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace PolicyControlService.LoadPolicyChecklistDashboard
    ''' <summary>
    ''' Message body for the Policy Checklist Dashboard Request
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    ''' <summary>
    ''' Message body for the Policy Checklist Dashboard Response
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A list of current checklists for policies
        ''' </summary>
        ''' <remarks></remarks>
        Protected m_PolicyChecklists As Objects.InsCollection(Of Policy.PolicyCheckListDashboard)
        Public Property PolicyChecklists As Objects.InsCollection(Of Policy.PolicyCheckListDashboard)
            Get
                ' As with ChecklistItems, the first read stores an empty collection, so this
                ' getter never returns Nothing.
                If m_PolicyChecklists Is Nothing Then
                    m_PolicyChecklists = New Objects.InsCollection(Of Policy.PolicyCheckListDashboard)
                End If
                Return m_PolicyChecklists
            End Get
            Set(value As Objects.InsCollection(Of Policy.PolicyCheckListDashboard))
                m_PolicyChecklists = value
            End Set
        End Property
        ''' <summary>
        ''' Whether or not the transaction was successful
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Protected m_Success As Boolean
        ''' <summary>
        ''' False is omitted and a missing flag reads as False.
        ''' </summary>
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The Policy Checklist Dashboard Request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadPolicyChecklistDashboard.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The Policy Checklist Dashboard Response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="LoadPolicyChecklistDashboard.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace PolicyControlService.SavePolicyChecklistItems
    ''' <summary>
    ''' Message body for the Policy Checklist Request
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' A list of current checklistitems for the policy.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ChecklistIems", EmitDefaultValue:=False)>
        Protected m_ChecklistItems As Objects.InsCollection(Of Policy.PolicyChecklistItem)
        Public Property ChecklistItems As Objects.InsCollection(Of Policy.PolicyChecklistItem)
            Get
                ' The first read of an unset list stores an empty collection, so the getter never
                ' returns Nothing.
                If m_ChecklistItems Is Nothing Then
                    m_ChecklistItems = New Objects.InsCollection(Of Policy.PolicyChecklistItem)
                End If
                Return m_ChecklistItems
            End Get
            Set(value As Objects.InsCollection(Of Policy.PolicyChecklistItem))
                m_ChecklistItems = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Message body for the Policy Checklist Response
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A list of current checklistitems for the policy.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ChecklistIems", EmitDefaultValue:=False)>
        Protected m_ChecklistItems As Objects.InsCollection(Of Policy.PolicyChecklistItem)
        Public Property ChecklistItems As Objects.InsCollection(Of Policy.PolicyChecklistItem)
            Get
                ' The getter never returns Nothing. Reading it before sending turns an unset list
                ' into an empty one.
                If m_ChecklistItems Is Nothing Then
                    m_ChecklistItems = New Objects.InsCollection(Of Policy.PolicyChecklistItem)
                End If
                Return m_ChecklistItems
            End Get
            Set(value As Objects.InsCollection(Of Policy.PolicyChecklistItem))
                m_ChecklistItems = value
            End Set
        End Property
        ''' <summary>
        ''' Whether or not the transaction was successful
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Protected m_Success As Boolean
        ''' <summary>
        ''' False is not written, so a missing Success reads as False.
        ''' </summary>
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class
    ''' <summary>
    ''' The Policy Checklist Request
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="SavePolicyChecklistItems.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The Policy Checklist Response
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="SavePolicyChecklistItems.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace PolicyControlService.GetIdFromPolicyNumber

    ''' <summary>
    ''' Request for the id that belongs to a policy number. CurrentPolicy is never left Nothing
    ''' after serialization on either side. Blank values are dropped from the message and read back
    ''' as an empty string.
    ''' </summary>
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The current policy number
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)>
        Private m_CurrentPolicy As String
        ''' <summary>
        ''' A VB property without an access modifier is Public.
        ''' </summary>
        Property CurrentPolicy() As String
            Get
                Return Me.m_CurrentPolicy
            End Get
            Set
                Me.m_CurrentPolicy = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before writing. A blank or whitespace-only value becomes Nothing, so
        ''' EmitDefaultValue leaves the member out instead of sending spaces.
        ''' </summary>
        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_CurrentPolicy) Then Me.m_CurrentPolicy = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts back an empty string, so the sender's object does not keep
        ''' the Nothing set just before. The original text is not restored. A value of three spaces
        ''' is an empty string after the message is sent.
        ''' </summary>
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_CurrentPolicy Is Nothing Then Me.m_CurrentPolicy = String.Empty
        End Sub

        ''' <summary>
        ''' A message without CurrentPolicy leaves the field Nothing, because initializers do not
        ''' run on read. This step makes readers get an empty string instead.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_CurrentPolicy Is Nothing Then Me.m_CurrentPolicy = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Response model for the GetIdFromPolicyNumber service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' True if the lookup was successful
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' False is not written. A failed lookup and a missing flag both read as False.
        ''' </summary>
        Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = Value
            End Set
        End Property

        ''' <summary>
        ''' The requested Policy Id
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        ''' <summary>
        ''' A PolicyId of 0 is omitted and reads back as 0, so check Success instead of the id.
        ''' </summary>
        Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set
                Me.m_PolicyId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Request model for the GetIdFromPolicyNumber Service
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="GetIdFromPolicyNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response model for the GetIdFromPolicyNumber Service
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="GetIdFromPolicyNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace PolicyControlService.SetFirstWrittenDate

    ''' <summary>
    ''' Request to set the first written date of a policy. CurrentPolicy follows the same
    ''' blank-to-empty rule as GetIdFromPolicyNumber.
    ''' </summary>
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The current policy number
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)>
        Private m_CurrentPolicy As String
        Property CurrentPolicy() As String
            Get
                Return Me.m_CurrentPolicy
            End Get
            Set
                Me.m_CurrentPolicy = Value
            End Set
        End Property

        ''' <summary>
        ''' The first written date for the application
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="FirstWrittenDate", EmitDefaultValue:=False)>
        Private m_FirstWrittenDate As Date
        ''' <summary>
        ''' An unset date holds Date.MinValue, which is the default. It is left out of the message
        ''' and arrives as Date.MinValue.
        ''' </summary>
        Property FirstWrittenDate() As Date
            Get
                Return Me.m_FirstWrittenDate
            End Get
            Set
                Me.m_FirstWrittenDate = Value
            End Set
        End Property

        ''' <summary>
        ''' A blank or whitespace-only policy number becomes Nothing so it is omitted from the
        ''' message.
        ''' </summary>
        <OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_CurrentPolicy) Then Me.m_CurrentPolicy = Nothing
        End Sub

        ''' <summary>
        ''' Restores an empty string after writing. Whitespace that was sent as omitted stays an
        ''' empty string locally.
        ''' </summary>
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_CurrentPolicy Is Nothing Then Me.m_CurrentPolicy = String.Empty
        End Sub

        ''' <summary>
        ''' A missing CurrentPolicy reads as an empty string, not Nothing.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_CurrentPolicy Is Nothing Then Me.m_CurrentPolicy = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Only reports whether the update went through.
    ''' </summary>
    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' True if the update was successful
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        ''' <summary>
        ''' False is not written, so a missing Success reads as False.
        ''' </summary>
        Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set
                Me.m_Success = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Request model for the SetFirstWrittenDate Service
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="SetFirstWrittenDate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response model for the SetFirstWrittenDate Service
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="SetFirstWrittenDate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
