' Holds one user's settings for searching and filtering: whether the options panel is visible, a
' filter type and value, user, originator and queue filters, a date range, display flags and an
' automatic-refresh flag. Each setter passes its value through SetFieldValue with the property
' name. Only FilterValue gets handling around serialization: a blank value is dropped from the
' output and comes back as an empty string.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace Objects.Workflow.OpenTasksScreen
''' <summary>
''' Every member uses EmitDefaultValue False, so False flags, zero ids and a Nothing filter value
''' are left out of the serialized form and arrive as their type defaults.
''' </summary>
<Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class SearchOptions
    Inherits InsTableObject

#Region "Private Fields"
        <DataField("usercategory_id")> _
        <DataMember(Name:="SearchOptionsVisible", EmitDefaultValue:=False)> _
        Protected m_SearchOptionsVisible As Boolean

        ''' <summary>
        ''' This Integer id and the ones below use zero as their default. Because zero is not
        ''' emitted, a receiver cannot tell a zero id from one that was never set.
        ''' </summary>
        <DataField("usercategory_id")> _
        <DataMember(Name:="FilterTypeId", EmitDefaultValue:=False)> _
        Protected m_FilterTypeId As Integer

        <DataField("usercategory_id")> _
        <DataMember(Name:="FilterValue", EmitDefaultValue:=False)> _
        Protected m_FilterValue As String

        <DataField("usercategory_id")> _
        <DataMember(Name:="UserCategoryId", EmitDefaultValue:=False)> _
        Protected m_UserCategoryId As Integer

        <DataField("usercategory_id")> _
        <DataMember(Name:="DisplayForUsersId", EmitDefaultValue:=False)> _
        Protected m_DisplayForUsersId As Integer

        <DataField("usercategory_id")> _
        <DataMember(Name:="OriginatedByUsersId", EmitDefaultValue:=False)> _
        Protected m_OriginatedByUsersId As Integer

        <DataField("usercategory_id")> _
        <DataMember(Name:="QueueId", EmitDefaultValue:=False)> _
        Protected m_QueueId As Integer

        ''' <summary>
        ''' The begin and end of the date range are two independent values. No check in this class
        ''' orders them; each is stored exactly as given.
        ''' </summary>
        <DataField("usercategory_id")> _
        <DataMember(Name:="BeginDateRange", EmitDefaultValue:=False)> _
        Protected m_BeginDateRange As InsDateTime

        <DataField("usercategory_id")> _
        <DataMember(Name:="EndDateRange", EmitDefaultValue:=False)> _
        Protected m_EndDateRange As InsDateTime

        ''' <summary>
        ''' The three Boolean flags below all default to False, which is also the value left out of
        ''' the serialized form.
        ''' </summary>
        <DataField("usercategory_id")> _
        <DataMember(Name:="ShowTransferredOnly", EmitDefaultValue:=False)> _
        Protected m_ShowTransferredOnly As Boolean

        <DataField("usercategory_id")> _
        <DataMember(Name:="ShowQuotesOnly", EmitDefaultValue:=False)> _
        Protected m_ShowQuotesOnly As Boolean

        <DataField("usercategory_id")> _
        <DataMember(Name:="RefreshAutomatically", EmitDefaultValue:=False)> _
        Protected m_RefreshAutomatically As Boolean
#End Region

#Region "Constructors"
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Properties"
        ''' <summary>
        ''' The setter calls SetFieldValue with the property name. Every property in this class
        ''' follows this pattern, so a new setting fits in the same way.
        ''' </summary>
        Public Property SearchOptionsVisible As Boolean
            Get
                Return m_SearchOptionsVisible
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SearchOptionsVisible, value, "SearchOptionsVisible", True)
            End Set
        End Property
        Public Property FilterTypeId As Integer
            Get
                Return m_FilterTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FilterTypeId, value, "FilterTypeId", True)
            End Set
        End Property
        ''' <summary>
        ''' Returns the raw field, so it gives back whatever was last stored. Only a deserialized
        ''' copy is guaranteed a non-null value, by the hook below.
        ''' </summary>
        Public Property FilterValue As String
            Get
                Return m_FilterValue
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FilterValue, value, "FilterValue", True)
            End Set
        End Property

        Public Property UserCategoryId As Integer
            Get
                Return m_UserCategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UserCategoryId, value, "UserCategoryId", True)
            End Set
        End Property
        Public Property DisplayForUsersId As Integer
            Get
                Return m_DisplayForUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DisplayForUsersId, value, "DisplayForUsersId", True)
            End Set
        End Property
        Public Property OriginatedByUsersId As Integer
            Get
                Return m_OriginatedByUsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_OriginatedByUsersId, value, "OriginatedByUsersId", True)
            End Set
        End Property
        Public Property QueueId As Integer
            Get
                Return m_QueueId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_QueueId, value, "QueueId", True)
            End Set
        End Property
        Public Property BeginDateRange As InsDateTime
            Get
                Return m_BeginDateRange
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_BeginDateRange, value, "BeginDateRange", True)
            End Set
        End Property

        Public Property EndDateRange As InsDateTime
            Get
                Return m_EndDateRange
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EndDateRange, value, "EndDateRange", True)
            End Set
        End Property
        Public Property ShowTransferredOnly As Boolean
            Get
                Return m_ShowTransferredOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShowTransferredOnly, value, "ShowTransferredOnly", True)
            End Set
        End Property
        Public Property ShowQuotesOnly As Boolean
            Get
                Return m_ShowQuotesOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShowQuotesOnly, value, "ShowQuotesOnly", True)
            End Set
        End Property
        Public Property RefreshAutomatically As Boolean
            Get
                Return m_RefreshAutomatically
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_RefreshAutomatically, value, "RefreshAutomatically", True)
            End Set
        End Property
#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' Converts Nothing, empty or whitespace text to Nothing just before writing so the member
        ''' is omitted. A filter of " " therefore travels as no member at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FilterValue) Then
                m_FilterValue = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back in place of the Nothing set above. The
        ''' object that was sent ends with an empty filter rather than null, but any whitespace it
        ''' held is not restored.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_FilterValue Is Nothing Then
                m_FilterValue = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A received message without FilterValue leaves the field Nothing, because deserialization
        ''' does not run the constructor. This hook resets it to String.Empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_FilterValue Is Nothing Then
                m_FilterValue = String.Empty
            End If
        End Sub
#End Region
    End Class

End Namespace
