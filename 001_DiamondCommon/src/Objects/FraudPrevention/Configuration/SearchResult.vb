' One configured reaction to a fraud-prevention search, holding whether to create a note and its
' note type, a message to display and whether it lists items, a result action type and a
' help-queue flag. Each one is tagged with a trigger type and a user category. CoreSearch keeps a
' list of these in ResultConfigurations. Unlike the FraudPrevention.SearchResult structure with
' the same short name, this is a class inheriting InsTableObject, and each setter goes through
' SetFieldValue.
Imports Diamond.Common.Enums.FraudPrevention
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.FraudPrevention.Configuration
''' <summary>
''' Uses the Configuration contract namespace, the same as CoreSearch, whereas the
''' FraudPrevention.SearchResult structure serializes under the FraudPrevention namespace, so the
''' two never share a contract.
''' </summary>
<[Serializable]()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention/Configuration")> _
<DataFieldMissing("added_date")> _
Public Class SearchResult
    Inherits InsTableObject

    <DataField("create_note")> <DataMember(Name:="CreateNote", EmitDefaultValue:=False)> Protected m_CreateNote As Boolean
    ''' <summary>
    ''' A plain Integer rather than an enum, unlike the other type ids here. Its default of 0 is
    ''' omitted from serialized output, the same as an unset value.
    ''' </summary>
    <DataField("create_note_notestype_id")> <DataMember(Name:="CreateNoteTypeId", EmitDefaultValue:=False)> Protected m_CreateNoteTypeId As Integer
    ''' <summary>
    ''' Its column shares the message_to_display prefix with Message below, so the two are stored
    ''' side by side.
    ''' </summary>
    <DataField("message_to_display_list_items")> <DataMember(Name:="ListItems", EmitDefaultValue:=False)> Protected m_ListItems As Boolean
    ''' <summary>
    ''' Nothing until set. Only Nothing counts as the default that is left out when serialized; an
    ''' empty string is written out.
    ''' </summary>
    <DataField("message_to_display")> <DataMember(Name:="Message", EmitDefaultValue:=False)> Protected m_Message As String
    <DataField("fraudpreventionsearchresultactiontype_id")> <DataMember(Name:="SearchResultActionTypeId", EmitDefaultValue:=False)> Protected m_SearchResultActionTypeId As SearchResultActionType
    ''' <summary>
    ''' Uses the same enum as CoreSearch.SearchTriggerTypeId but is stored separately on each
    ''' result, and nothing in these classes keeps the two values in step.
    ''' </summary>
    <DataField("fraudpreventionsearchtriggertype_id")> <DataMember(Name:="SearchTriggerTypeId", EmitDefaultValue:=False)> Protected m_SearchTriggerTypeId As SearchTriggerType
    <DataField("transfer_to_help_queue")> <DataMember(Name:="TransferToHelpQueue", EmitDefaultValue:=False)> Protected m_TransferToHelpQueue As Boolean
    ''' <summary>
    ''' Typed by the Common.Enums.UserCategory enum rather than a FraudPrevention enum. Its default
    ''' member is left out of serialized output.
    ''' </summary>
    <DataField("usercategory_id")> <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)> Protected m_UserCategoryId As Common.Enums.UserCategory

#Region " CONSTRUCTORS "

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " PUBLIC PROPERTIES "

    Public Property CreateNote() As Boolean
        Get
            Return m_CreateNote
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_CreateNote, value, "CreateNote", True)
        End Set
    End Property

    Public Property CreateNoteTypeId() As Integer
        Get
            Return m_CreateNoteTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_CreateNoteTypeId, value, "CreateNoteTypeId", True)
        End Set
    End Property

    Public Property ListItems() As Boolean
        Get
            Return m_ListItems
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ListItems, value, "ListItems", True)
        End Set
    End Property

    Public Property Message() As String
        Get
            Return m_Message
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Message, value, "Message", True)
        End Set
    End Property

    Public Property SearchResultActionTypeId() As SearchResultActionType
        Get
            Return m_SearchResultActionTypeId
        End Get
        Set(ByVal value As SearchResultActionType)
            SetFieldValue(m_SearchResultActionTypeId, value, "SearchResultActionTypeId", True)
        End Set
    End Property

    Public Property SearchTriggerTypeId() As SearchTriggerType
        Get
            Return m_SearchTriggerTypeId
        End Get
        Set(ByVal value As SearchTriggerType)
            SetFieldValue(m_SearchTriggerTypeId, value, "SearchTriggerTypeId", True)
        End Set
    End Property

    Public Property TransferToHelpQueue() As Boolean
        Get
            Return m_TransferToHelpQueue
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_TransferToHelpQueue, value, "TransferToHelpQueue", True)
        End Set
    End Property

    Public Property UserCategoryId() As Common.Enums.UserCategory
        Get
            Return m_UserCategoryId
        End Get
        Set(ByVal value As Common.Enums.UserCategory)
            SetFieldValue(m_UserCategoryId, value, "UserCategoryId", True)
        End Set
    End Property

#End Region

End Class
End Namespace
