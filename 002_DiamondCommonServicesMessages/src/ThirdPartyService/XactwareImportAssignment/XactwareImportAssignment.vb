' Defines the request and response messages for importing an assignment built from a loss notice.
' The request gathers the loss notice, claim and policy identifiers, the property, the agency, the
' reporter, the loss date, the company name and a description, plus several flags. It registers
' those object types with KnownType so that DataContractSerializer can read them. Callbacks on the
' request drop blank strings and an empty loss date before writing, then restore them after
' writing and after reading, so in-memory instances keep String.Empty and an empty date. The
' response returns an estimate and a Success flag. ConsiderSendingClaimForms is not a data member,
' so it never travels with the message.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.LossNotice
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Enums.ThirdParty.Xactware

Namespace ThirdPartyService.XactwareImportAssignment

    ''' <summary>
    ''' Each KnownType names a type that can appear in this request's member graph, so the
    ''' serializer can resolve it on the receiving side without further configuration.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(LossNoticeData))>
    <KnownType(GetType(AssignmentType))>
    <KnownType(GetType(ClaimControlProperty))>
    <KnownType(GetType(ClaimEntity))>
    <KnownType(GetType(ReportedBy))>
    <KnownType(GetType(InsDateTime))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Elements "
        ''' <summary>
        ''' Integer, Boolean and object members all use EmitDefaultValue:=False, so 0, False and
        ''' Nothing are left out of the message and are read back as those same defaults.
        ''' </summary>
        <DataMember(Name:="LossNoticeData", EmitDefaultValue:=False)>
        Private m_LossNoticeData As LossNoticeData

        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean

        <DataMember(Name:="AssignmentType", EmitDefaultValue:=False)>
        Private m_AssignmentType As AssignmentType

        <DataMember(Name:="IsFromSubmit", EmitDefaultValue:=False)>
        Private m_IsFromSubmit As Boolean

        <DataMember(Name:="ClaimTrackingTypeId", EmitDefaultValue:=False)>
        Private m_ClaimTrackingTypeId As Integer

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="ClaimControlInsideAdjusterId", EmitDefaultValue:=False)>
        Private m_ClaimControlInsideAdjusterId As Integer

        ''' <summary>
        ''' ClaimControlProperty, Agency and ReportedBy have no initializer and no lazy getter, so
        ''' each is Nothing unless a caller assigns it, and it is then omitted from the message.
        ''' </summary>
        <DataMember(Name:="ClaimControlProperty", EmitDefaultValue:=False)>
        Private m_ClaimControlProperty As ClaimControlProperty

        <DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
        Private m_ClaimCatastropheId As Integer

        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Private m_ClaimNumber As String = String.Empty

        <DataMember(Name:="Agency", EmitDefaultValue:=False)>
        Private m_Agency As ClaimEntity

        <DataMember(Name:="CompanyName", EmitDefaultValue:=False)>
        Private m_CompanyName As String = String.Empty

        <DataMember(Name:="LossInfoDescription", EmitDefaultValue:=False)>
        Private m_LossInfoDescription As String = String.Empty

        <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)>
        Private m_ReportedBy As ReportedBy

        ''' <summary>
        ''' The loss date is not checked against Nothing like the strings are; instead the callbacks
        ''' use its own IsEmpty and IsNothing tests and its SetToNothing and SetToEmpty members.
        ''' </summary>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Private m_LossDate As InsDateTime

        <DataMember(Name:="ClaimLossTypeId", EmitDefaultValue:=False)>
        Private m_ClaimLossTypeId As Integer

        <DataMember(Name:="ClaimSeverityId", EmitDefaultValue:=False)>
        Private m_ClaimSeverityId As Integer

#End Region

#Region " Data Element Accessors "

        Public Property LossNoticeData() As LossNoticeData
            Get
                ' Creates an empty LossNoticeData on first read, so this getter does not return
                ' Nothing; reading it also means a loss notice object will be serialized even if
                ' nothing was filled in.
                If m_LossNoticeData Is Nothing Then m_LossNoticeData = New LossNoticeData()
                Return m_LossNoticeData
            End Get
            Set(ByVal value As LossNoticeData)
                m_LossNoticeData = value
            End Set
        End Property

        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        Public Property AssignmentType() As AssignmentType
            Get
                Return m_AssignmentType
            End Get
            Set(ByVal value As AssignmentType)
                m_AssignmentType = value
            End Set
        End Property

        Public Property IsFromSubmit() As Boolean
            Get
                Return m_IsFromSubmit
            End Get
            Set(ByVal value As Boolean)
                m_IsFromSubmit = value
            End Set
        End Property

        Public Property ClaimTrackingTypeId() As Integer
            Get
                Return m_ClaimTrackingTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimTrackingTypeId = value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property ClaimControlInsideAdjusterId() As Integer
            Get
                Return m_ClaimControlInsideAdjusterId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlInsideAdjusterId = value
            End Set
        End Property

        Public Property ClaimControlProperty() As ClaimControlProperty
            Get
                Return m_ClaimControlProperty
            End Get
            Set(value As ClaimControlProperty)
                m_ClaimControlProperty = value
            End Set
        End Property

        Public Property ClaimCatastropheId() As Integer
            Get
                Return m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                m_ClaimCatastropheId = value
            End Set
        End Property

        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                m_ClaimNumber = value
            End Set
        End Property

        Public Property Agency() As ClaimEntity
            Get
                Return m_Agency
            End Get
            Set(value As ClaimEntity)
                m_Agency = value
            End Set
        End Property

        Public Property CompanyName() As String
            Get
                Return m_CompanyName
            End Get
            Set(value As String)
                m_CompanyName = value
            End Set
        End Property

        Public Property LossInfoDescription() As String
            Get
                Return m_LossInfoDescription
            End Get
            Set(value As String)
                m_LossInfoDescription = value
            End Set
        End Property

        Public Property ReportedBy() As ReportedBy
            Get
                Return m_ReportedBy
            End Get
            Set(value As ReportedBy)
                m_ReportedBy = value
            End Set
        End Property

        Public Property LossDate() As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(value As InsDateTime)
                m_LossDate = value
            End Set
        End Property

        Public Property ClaimLossTypeId() As Integer
            Get
                Return m_ClaimLossTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimLossTypeId = value
            End Set
        End Property

        Public Property ClaimSeverityId() As Integer
            Get
                Return m_ClaimSeverityId
            End Get
            Set(ByVal value As Integer)
                m_ClaimSeverityId = value
            End Set
        End Property

        ''' <summary>
        ''' This auto-property has no DataMember, and a DataContract class serializes only marked
        ''' members, so the value is not carried across the service boundary and reads False on the
        ''' other side.
        ''' </summary>
        Public Property ConsiderSendingClaimForms As Boolean

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Before writing, blank or whitespace-only strings become Nothing so that
        ''' EmitDefaultValue:=False drops them; a CompanyName of "", for example, sends no
        ''' CompanyName element.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyName) Then m_CompanyName = Nothing
            If String.IsNullOrWhiteSpace(m_LossInfoDescription) Then m_LossInfoDescription = Nothing
            ' The date is switched to its nothing state here, and the SetToEmpty calls in the two
            ' callbacks below must stay in step with this test.
            If m_LossDate.IsEmpty Then m_LossDate.SetToNothing()
        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, the cleared strings go back to String.Empty and the date goes back to
            ' its empty state, so the sender's object is as before, except that whitespace-only
            ' text is now String.Empty.
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_LossInfoDescription Is Nothing Then m_LossInfoDescription = String.Empty
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
        End Sub
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members absent from the message arrive unset because the serializer skips field
            ' initializers; this reinstates String.Empty and the empty date for code that reads
            ' the request on the service side.
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_LossInfoDescription Is Nothing Then m_LossInfoDescription = String.Empty
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
        End Sub
#End Region

    End Class


    <DataContract()>
    <KnownType(GetType(XactwareAppraisalEstimate))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Elements "
        ''' <summary>
        ''' The response estimate has no lazy getter, so it can be Nothing when absent, and Success
        ''' reads False both on failure and when it was never sent.
        ''' </summary>
        <DataMember(Name:="XactwareAppraisalEstimate", EmitDefaultValue:=False)>
        Private m_XactwareAppraisalEstimate As XactwareAppraisalEstimate
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region " Data Element Accessors "
        Public Property XactwareAppraisalEstimate() As XactwareAppraisalEstimate
            Get
                Return m_XactwareAppraisalEstimate
            End Get
            Set(ByVal value As XactwareAppraisalEstimate)
                m_XactwareAppraisalEstimate = value
            End Set
        End Property

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property


#End Region

#Region " Serialization Methods "
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Request and Response add nothing of their own; they only attach the data classes to named
    ''' message wrapper elements.
    ''' </summary>
    <MessageContract(WrapperName:="XactwareImportAssignment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="XactwareImportAssignment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
