' Defines the request and reply messages for a service call that lists underwriting-notification
' entries for a claim. A caller fills RequestData with claim, claimant and feature numbers and
' wraps it in Request. The reply is a Response whose ResponseData holds a collection of DataItem
' records. Each DataItem's string members pass through three serialization callbacks: blank values
' are set to Nothing before writing so they are left out of the message, then reset to
' String.Empty after writing and after reading.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace ClaimsService.LoadNotifyUnderwritingList

    ''' <summary>
    ''' Every member uses EmitDefaultValue False, so an identifier left at zero is not written and
    ''' arrives as 0, the Integer default; the receiver cannot tell an omitted number from an
    ''' explicit zero.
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

#End Region

    End Class

    ''' <summary>
    ''' Seven of the eleven fields carry a DataField name next to their data-contract name;
    ''' DisplayName, WorkflowQueueDscr, ItemDscr and AddedDate carry only the data-contract name.
    ''' </summary>
    <DataContract(), Serializable()> _
    Public Class DataItem
        Inherits InsObject

#Region "Constants"

#End Region

#Region "Private Variables"

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        <DataField("claimcontrol_id")> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimNotifyUwNum", EmitDefaultValue:=False)> _
        <DataField("claimnotifyuw_num")> _
        Private m_ClaimNotifyUwNum As Integer

        <DataMember(Name:="ClaimNotifyUwLevel", EmitDefaultValue:=False)> _
        <DataField("claimnotifyuwlevel_id")> _
        Private m_ClaimNotifyUwLevel As Integer

        ''' <summary>
        ''' An unset DateTime holds DateTime.MinValue, its default, so with EmitDefaultValue False
        ''' it is not written and reads back as that same default.
        ''' </summary>
        <DataMember(Name:="Added", EmitDefaultValue:=False)> _
        <DataField("added")> _
        Private m_Added As DateTime

        <DataMember(Name:="Remarks", EmitDefaultValue:=False)> _
        <DataField("remarks")> _
        Private m_Remarks As String

        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> _
        <DataField("login_name")> _
        Private m_LoginName As String

        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Private m_DisplayName As String

        <DataMember(Name:="WorkflowQueueDscr", EmitDefaultValue:=False)> _
        Private m_WorkflowQueueDscr As String

        <DataMember(Name:="ItemDscr", EmitDefaultValue:=False)> _
        Private m_ItemDscr As String

        ''' <summary>
        ''' AddedDate is kept apart from Added; nothing in this class copies one into the other, so
        ''' each has to be set on its own.
        ''' </summary>
        <DataMember(Name:="AddedDate", EmitDefaultValue:=False)> _
        Private m_AddedDate As InsDateTime

        ''' <summary>
        ''' Declared Protected, unlike its Private siblings; False is the default, so an item that
        ''' is not system generated is sent without this member and reads back as False.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> _
        <DataField("is_system_generated")> _
        Protected m_SystemGenerated As Boolean
            
#End Region

#Region "Properties"

        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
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

        Public Property ClaimNotifyUwLevel() As Integer
            Get
                Return m_ClaimNotifyUwLevel
            End Get
            Set(ByVal value As Integer)
                m_ClaimNotifyUwLevel = value
            End Set
        End Property

        Public Property Added() As Date
            Get
                Return m_Added
            End Get
            Set(ByVal value As Date)
                m_Added = value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                m_Remarks = value
            End Set
        End Property

        Public Property LoginName() As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal value As String)
                m_LoginName = value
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

        Public Property WorkflowQueueDscr() As String
            Get
                Return m_WorkflowQueueDscr
            End Get
            Set(ByVal value As String)
                m_WorkflowQueueDscr = value
            End Set
        End Property

        Public Property ItemDscr() As String
            Get
                Return m_ItemDscr
            End Get
            Set(ByVal value As String)
                m_ItemDscr = value
            End Set
        End Property

        Public Property AddedDate() As InsDateTime
            Get
                Return m_AddedDate
            End Get
            Set(ByVal value As InsDateTime)
                m_AddedDate = value
            End Set
        End Property

        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                ' Unlike every other setter in this class, this one passes the new value, the
                ' property name and a True flag to the inherited SetFieldValue helper instead of
                ' writing the field directly.
                SetFieldValue(Of Boolean)(m_SystemGenerated, value, "SystemGenerated", True)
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
            ' Nothing, empty or whitespace-only text becomes Nothing so that EmitDefaultValue
            ' False drops the member from the output; for example, Remarks holding three spaces is
            ' not written at all.
            If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
            If String.IsNullOrWhiteSpace(m_WorkflowQueueDscr) Then m_WorkflowQueueDscr = Nothing
            If String.IsNullOrWhiteSpace(m_ItemDscr) Then m_ItemDscr = Nothing
        End Sub

        ''' <summary>
        ''' Serialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs once writing is done and replaces Nothing with String.Empty, so the live object
            ' keeps non-null strings; a value that was blanked before writing does not get its
            ' text back, so Remarks of three spaces reads as an empty string afterwards.
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_WorkflowQueueDscr Is Nothing Then m_WorkflowQueueDscr = String.Empty
            If m_ItemDscr Is Nothing Then m_ItemDscr = String.Empty

        End Sub

        ''' <summary>
        ''' Deserialization Event - call after serialize is complete.
        ''' Test data members of type string, set value to string.empty of value is currently nothing
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks></remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members missing from an incoming message stay Nothing after reading; this step sets
            ' each of the five strings to String.Empty, so code reading a deserialized item never
            ' gets Nothing for them.
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
            If m_WorkflowQueueDscr Is Nothing Then m_WorkflowQueueDscr = String.Empty
            If m_ItemDscr Is Nothing Then m_ItemDscr = String.Empty

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' KnownType lets the serializer accept DataItem instances inside the DataItems collection.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(DataItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Private Constants"

#End Region

#Region "Private Instance Variables"

        <DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
        Private m_DataItems As InsCollection(Of DataItem)

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' The property is read-only, so callers fill the list in place. The field is Nothing until
        ''' something creates it, and also when an incoming message left the member out, since a
        ''' Nothing collection is not written. In that case the getter creates an empty collection,
        ''' so the property never returns Nothing.
        ''' </summary>
        Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
            Get
                If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of DataItem)
                Return m_DataItems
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
    ''' WrapperName sets the wrapping element of this message, and RequestBase(Of RequestData) ties
    ''' the envelope to the RequestData above.
    ''' </summary>
    <MessageContract(WrapperName:="LoadNotifyUnderwritingList.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The response envelope is built the same way, bound to ResponseData by ResponseBase(Of
    ''' ResponseData).
    ''' </summary>
    <MessageContract(WrapperName:="LoadNotifyUnderwritingList.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
