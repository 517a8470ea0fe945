Namespace WorkflowService.LoadMilestoneTypeKpiMetrics
    ''' <summary>
    ''' With no Name given, the contract is called RequestData after the class, and its default
    ''' contract namespace comes from the CLR namespace. That keeps it apart from the other
    ''' RequestData classes that share the same short name.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase
        Sub New()
            MyBase.New()
            ' The constructor sets StartDate to 1800-01-01 and EndDate to 2100-01-01. Both differ
            ' from Date.MinValue (0001-01-01), so both are written to the message.
            ' DataContractSerializer does not run this constructor when reading. A date a caller
            ' sets to Date.MinValue is omitted and arrives as 0001-01-01, not as 1800-01-01 or
            ' 2100-01-01.
            m_StartDate = New Date(1800, 1, 1)
            m_EndDate = New Date(2100, 1, 1)
        End Sub

        ''' <summary>
        ''' UsersIds holds a single Integer. A value of 0 is omitted and reads back as 0. The same
        ''' applies to KPITypeId (0) and LookupSupervisorAdjusters (False).
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="UsersIds", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_UsersIds As Integer
        ''' <summary>
        ''' The DataMember Name fixes the wire element as UsersIds, so the field or property can be
        ''' renamed without changing the message. The getter and setter pass the value straight
        ''' through; for example, setting 42 writes UsersIds with 42.
        ''' </summary>
        Public Property UsersIds() As Integer
            Get
                Return m_UsersIds
            End Get
            Set(value As Integer)
                m_UsersIds = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="LookupSupervisorAdjusters", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_LookupSupervisorAdjusters As Boolean
        ''' <summary>
        ''' The value is stored and returned as is. No other member of this class reads it, so its
        ''' effect rests with whatever handles the request.
        ''' </summary>
        Public Property LookupSupervisorAdjusters() As Boolean
            Get
                Return m_LookupSupervisorAdjusters
            End Get
            Set(value As Boolean)
                m_LookupSupervisorAdjusters = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="KPITypeId", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_KPITypeId As Integer
        ''' <summary>
        ''' The element name KPITypeId is fixed by the attribute. Any Integer is accepted with no
        ''' range check, and negative values are written like any other non-zero number.
        ''' </summary>
        Public Property KPITypeId() As Integer
            Get
                Return m_KPITypeId
            End Get
            Set(value As Integer)
                m_KPITypeId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="StartDate", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_StartDate As Date
        ''' <summary>
        ''' The setter stores any Date without comparing it to EndDate. A StartDate later than
        ''' EndDate is therefore sent exactly as given.
        ''' </summary>
        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(value As Date)
                m_StartDate = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="EndDate", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_EndDate As Date
        ''' <summary>
        ''' The serializer writes the Date with its DateTimeKind. The constructor's 2100-01-01 is
        ''' Unspecified and goes out without an offset, while a Local value carries the sender's UTC
        ''' offset.
        ''' </summary>
        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get
            Set(value As Date)
                m_EndDate = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls this just before it writes the object. It changes nothing, so the
        ''' dates and ids go out exactly as they are held.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' This runs after the object has been written and alters no state.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializedAttribute()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        ''' <summary>
        ''' This runs after reading, once every received member is in place. It sets nothing, so
        ''' dates that were omitted stay at 0001-01-01.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserializedAttribute()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' KnownType registers MilestoneTypeKpiMetric with the serializer for this reply.
    ''' </summary>
    <System.Runtime.Serialization.KnownTypeAttribute(GetType(Diamond.Common.Objects.Workflow.Dashboard.MilestoneTypeKpiMetric))>
    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase
        ''' <summary>
        ''' The metrics field is left Nothing here; the getter creates the collection when it is
        ''' first needed.
        ''' </summary>
        Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Dim on a class field declares it Private. The getter creates an empty collection on
        ''' first read, so callers never get Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="MilestoneTypeKpiMetrics", IsRequired:=False, EmitDefaultValue:=False)> _
        Dim m_MilestoneTypeKpiMetrics As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.Dashboard.MilestoneTypeKpiMetric)
        ''' <summary>
        ''' The getter returns the stored instance itself, so items a caller adds to it become part
        ''' of the reply. Assigning Nothing makes the next read create a fresh empty collection.
        ''' </summary>
        Public Overloads Property MilestoneTypeKpiMetrics() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.Dashboard.MilestoneTypeKpiMetric)
            Get
                If m_MilestoneTypeKpiMetrics Is Nothing Then m_MilestoneTypeKpiMetrics = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.Dashboard.MilestoneTypeKpiMetric)
                Return m_MilestoneTypeKpiMetrics
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.Dashboard.MilestoneTypeKpiMetric))
                m_MilestoneTypeKpiMetrics = value
            End Set
        End Property

        ''' <summary>
        ''' This hook runs before the reply is written and, like the two after it, has no body. A
        ''' reply read with no MilestoneTypeKpiMetrics element keeps the field Nothing until the
        ''' getter runs.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerializedAttribute()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserializedAttribute()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
    End Class

    ''' <summary>
    ''' WrapperName names the element that wraps the request body. Client and service must use the
    ''' same name for the body to be read.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadMilestoneTypeKpiMetrics.Request")>
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    ''' <summary>
    ''' The reply is wrapped the same way around ResponseData, under its own wrapper name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadMilestoneTypeKpiMetrics.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
        Sub New()
            MyBase.New()
        End Sub
    End Class
End Namespace
