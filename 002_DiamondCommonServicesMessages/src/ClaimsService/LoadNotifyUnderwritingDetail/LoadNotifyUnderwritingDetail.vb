Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace ClaimsService.LoadNotifyUnderwritingDetail

    ''' <summary>
    ''' Identifies one notification by claim, claimant, feature and notification number.
    ''' EmitDefaultValue is off, so a zero is left out of the message and read back as zero; the
    ''' receiver cannot tell zero from unset.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region "Private Instance Variables"

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> _
        Private m_FeatureNum As Integer

        <DataMember(Name:="ClaimNotifyUwNum", EmitDefaultValue:=False)> _
        <DataField("claimnotifyuw_num")> _
        Private m_ClaimNotifyUwNum As Integer

#End Region

#Region "Public Properties"

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(ByVal value As Integer)
                m_FeatureNum = value
            End Set
        End Property

        Public Property ClaimNotifyUwNum() As Integer
            Get
                Return m_ClaimNotifyUwNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimNotifyUwNum = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' An underwriter row on the notification screen. Blank strings travel as absent members and
    ''' come back as empty strings, so receivers never see Nothing in DisplayName, Department or
    ''' TypeDscr.
    ''' </summary>
    <DataContract(), Serializable()> _
    Public Class Underwriter
        Inherits InsObject

#Region "Constants"

#End Region

#Region "Private Variables"

        ''' <summary>
        ''' The wire name is UsersId while the DataField name is Num. The two are set independently,
        ''' so renaming one leaves the other unchanged.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        <DataField("Num")> _
        Private m_UsersId As Integer

        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        <DataField("Name")> _
        Private m_DisplayName As String

        <DataMember(Name:="Department", EmitDefaultValue:=False)> _
        <DataField("Department")> _
        Private m_Department As String

        <DataMember(Name:="TypeDscr", EmitDefaultValue:=False)> _
        <DataField("Type")> _
        Private m_TypeDscr As String

#End Region

#Region "Properties"

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                m_UsersId = value
            End Set
        End Property

        Public Property DisplayName() As String
            Get
                Return m_DisplayName
            End Get
            Set(ByVal value As String)
                m_DisplayName = value
            End Set
        End Property

        Public Property Department() As String
            Get
                Return m_Department
            End Get
            Set(ByVal value As String)
                m_Department = value
            End Set
        End Property

        Public Property TypeDscr() As String
            Get
                Return m_TypeDscr
            End Get
            Set(ByVal value As String)
                m_TypeDscr = value
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Serialization Event - call before serialize
        ''' Test data members of type string, set value to nothing when 0 length string
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()> _
        Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only values become Nothing so that EmitDefaultValue:=False drops them
            ' from the message. Text such as "  " is therefore not kept on the wire.
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_Department) Then m_Department = Nothing
            If String.IsNullOrWhiteSpace(m_TypeDscr) Then m_TypeDscr = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and restores Nothing to an empty string so the sender's instance
            ' stays usable. A value that was "  " before sending ends up as "", not as its old
            ' text.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_Department Is Nothing Then m_Department = String.Empty
            If m_TypeDscr Is Nothing Then m_TypeDscr = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members absent from the message stay Nothing after deserialization. This turns them
            ' into empty strings so callers need no null check.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_Department Is Nothing Then m_Department = String.Empty
            If m_TypeDscr Is Nothing Then m_TypeDscr = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' A workflow queue on the notification screen. Dscr follows the same rule as in Underwriter:
    ''' blank is sent as absent, and absent is received as empty.
    ''' </summary>
    <DataContract(), Serializable()> _
    Public Class Queue
        Inherits InsObject

#Region "Constants"

#End Region

#Region "Private Variables"

        ''' <summary>
        ''' The wire name is WorkflowQueueId and the DataField name is Num, as with
        ''' Underwriter.UsersId.
        ''' </summary>
        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)> _
         <DataField("Num")> _
         Private m_WorkflowQueueId As Integer

        <DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
         <DataField("Queue")> _
         Private m_Dscr As String

#End Region

#Region "Properties"

        Public Property WorkflowQueueId() As Integer
            Get
                Return m_WorkflowQueueId
            End Get
            Set(ByVal value As Integer)
                m_WorkflowQueueId = value
            End Set
        End Property

        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                m_Dscr = value
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Serialization Event - call before serialize
        ''' Test data members of type string, set value to nothing when 0 length string
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()> _
        Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank description is sent as an absent member.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the sender's copy to an empty string after writing.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent Dscr arrives as an empty string, never Nothing.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' A notification type offered for selection. A ClaimNotifyUwTypeId of zero is not emitted and
    ''' reads back as zero.
    ''' </summary>
    <DataContract(), Serializable()> _
    Public Class AvailableType
        Inherits InsObject

#Region "Constants"

#End Region

#Region "Private Variables"

        <DataMember(Name:="ClaimNotifyUwTypeId", EmitDefaultValue:=False)> _
        <DataField("claimnotifyuwtype_id")> _
        Private m_ClaimNotifyUwTypeId As Integer

        <DataMember(Name:="Dscr", EmitDefaultValue:=False)> _
        <DataField("dscr")> _
        Private m_Dscr As String

#End Region

#Region "Properties"

        Public Property ClaimNotifyUwTypeId() As Integer
            Get
                Return m_ClaimNotifyUwTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimNotifyUwTypeId = value
            End Set
        End Property

        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                m_Dscr = value
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Serialization Event - call before serialize
        ''' Test data members of type string, set value to nothing when 0 length string
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()> _
        Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank description is sent as an absent member.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the sender's copy to an empty string after writing.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent Dscr arrives as an empty string, never Nothing.
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Holds everything the notification screen loads at once. That is the notification, the
    ''' underwriters and queues split into selected and unselected, and the types to choose from.
    ''' The known types let the serializer resolve the item types of those collections.
    ''' </summary>
    <DataContract(), Serializable()> _
    <KnownType(GetType(Underwriter))> _
    <KnownType(GetType(Queue))> _
    <KnownType(GetType(AvailableType))> _
    Public Class ScreenData
        Inherits InsObject

#Region "Private Variables"

        ''' <summary>
        ''' The wire name is ClaimControlId, even though this member holds the whole
        ''' NotifyUnderwriting object. Clients match on that name, so changing it breaks existing
        ''' callers.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        <DataField("claimcontrol_id")> _
        Private m_NotifyUnderwriting As Objects.Claims.NotifyUnderwriting.NotifyUnderwriting

        ''' <summary>
        ''' Stays Nothing until first read, and EmitDefaultValue:=False skips it while Nothing.
        ''' Reading the property before sending creates an empty collection, which is then emitted
        ''' as an empty list.
        ''' </summary>
        <DataMember(Name:="SelectedUnderwriters", EmitDefaultValue:=False)> _
        Private m_SelectedUnderwriters As InsCollection(Of Underwriter)

        <DataMember(Name:="UnselectedUnderwriters", EmitDefaultValue:=False)> _
        Private m_UnselectedUnderwriters As InsCollection(Of Underwriter)

        <DataMember(Name:="SelectedQueues", EmitDefaultValue:=False)> _
        Private m_SelectedQueues As InsCollection(Of Queue)

        <DataMember(Name:="UnselectedQueues", EmitDefaultValue:=False)> _
        Private m_UnselectedQueues As InsCollection(Of Queue)

        <DataMember(Name:="AvailableTypes", EmitDefaultValue:=False)> _
        Private m_AvailableTypes As InsCollection(Of AvailableType)

#End Region

#Region "Properties"

        Public Property NotifyUnderwriting() As Objects.Claims.NotifyUnderwriting.NotifyUnderwriting
            Get
                Return m_NotifyUnderwriting
            End Get
            Set(ByVal value As Objects.Claims.NotifyUnderwriting.NotifyUnderwriting)
                m_NotifyUnderwriting = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only: callers fill the returned collection and cannot replace it.
        ''' </summary>
        Public ReadOnly Property SelectedUnderwriters() As InsCollection(Of Underwriter)
            Get
                ' Created on first read because DataContractSerializer does not run constructors,
                ' and an omitted collection deserializes as Nothing. The property never returns
                ' Nothing.
                If m_SelectedUnderwriters Is Nothing Then m_SelectedUnderwriters = New InsCollection(Of Underwriter)
                Return m_SelectedUnderwriters
            End Get
        End Property

        Public ReadOnly Property UnselectedUnderwriters() As InsCollection(Of Underwriter)
            Get
                ' Created on first read, as with SelectedUnderwriters; never returns Nothing.
                If m_UnselectedUnderwriters Is Nothing Then m_UnselectedUnderwriters = New InsCollection(Of Underwriter)
                Return m_UnselectedUnderwriters
            End Get
        End Property

        Public ReadOnly Property SelectedQueues() As InsCollection(Of Queue)
            Get
                ' Created on first read, as with SelectedUnderwriters; never returns Nothing.
                If m_SelectedQueues Is Nothing Then m_SelectedQueues = New InsCollection(Of Queue)
                Return m_SelectedQueues
            End Get
        End Property

        Public ReadOnly Property UnselectedQueues() As InsCollection(Of Queue)
            Get
                ' Created on first read, as with SelectedUnderwriters; never returns Nothing.
                If m_UnselectedQueues Is Nothing Then m_UnselectedQueues = New InsCollection(Of Queue)
                Return m_UnselectedQueues
            End Get
        End Property

        Public ReadOnly Property AvailableTypes() As InsCollection(Of AvailableType)
            Get
                ' Created on first read, as with SelectedUnderwriters; never returns Nothing.
                If m_AvailableTypes Is Nothing Then m_AvailableTypes = New InsCollection(Of AvailableType)
                Return m_AvailableTypes
            End Get
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Serialization Event - call before serialize
        ''' Test data members of type string, set value to nothing when 0 length string
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerializing()> _
        Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Serialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        ''' <summary>
        ''' Deserialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' ScreenData is not created lazily. It is Nothing when the response omits it.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Private Constants"

#End Region

#Region "Private Instance Variables"

        <DataMember(Name:="ScreenData", EmitDefaultValue:=False)> _
        Private m_ScreenData As ScreenData

#End Region

#Region "Public Properties"

        Public Property ScreenData() As ScreenData
            Get
                Return m_ScreenData
            End Get
            Set(ByVal value As ScreenData)
                m_ScreenData = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' WrapperName sets the wrapper element on the wire. Clients are built against
    ''' "LoadNotifyUnderwritingDetail.Request", so renaming it breaks them.
    ''' </summary>
    <MessageContract(WrapperName:="LoadNotifyUnderwritingDetail.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The wire wrapper name; renaming it breaks existing clients.
    ''' </summary>
    <MessageContract(WrapperName:="LoadNotifyUnderwritingDetail.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
