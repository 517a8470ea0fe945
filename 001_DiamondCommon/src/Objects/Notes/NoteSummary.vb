Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Notes

    ''' <summary>
    ''' Represents an app or line of business level notes.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class NoteSummary
        Inherits InsObject

#Region " Data Fields "

        ''' <summary>
        ''' Written by.
        ''' </summary>
        ''' <Param Name="m_WrittenBy">(dvcUserid): The User ID variable which stores the value of the User Id who created ths note summary.</param>
        ''' <remarks>From SyCpmTi table.</remarks>
        <DataMember(Name:="WrittenBy", EmitDefaultValue:=False)> _
        Protected m_WrittenBy As String
        ''' <summary>
        ''' Date/time the note summary was created in the system.
        ''' </summary>
        ''' <Param Name="m_SystemDate">(Datetime): The System Date variable which stores the value of the System Date Time the note summary was created in the system</param>
        ''' <remarks>From SyCpmTi table.</remarks>
        <DataMember(Name:="SystemDate", EmitDefaultValue:=False)> _
        Protected m_SystemDate As System.DateTime
        ''' <summary>
        ''' Date the note summary was added in Professional Client.
        ''' </summary>
        ''' <Param Name="m_PCAddedDate">(Datetime): The PC Added Date variable which stores the value of the Date Time the note summary was added in Professional Client.</param>
        ''' <remarks>From sytran and SyCpmtr tables.</remarks>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
        Protected m_PCAddedDate As System.DateTime
        ''' <summary>
        ''' Name of the note summary owner.
        ''' </summary>
        ''' <Param Name="m_OwnerName">(dvcName): The Owner variable which stores the value of the Owner of the note summary.</param>
        ''' <remarks>From Plname table.</remarks>
        <DataMember(Name:="OwnerName", EmitDefaultValue:=False)> _
        Protected m_OwnerName As String
        ''' <summary>
        ''' Name of the user who last appended to the note summary.
        ''' </summary>
        ''' <Param Name="m_AppendedByName">(dvcName): The Appended By Name variable which stores the value of the user who last appended to the note summary.</param>
        ''' <remarks>From SYCPMTReconnect.m_AppendedBy, then LockedUsers.UserName if user ID isn't found in SyCpmtd.  Note there's a join with LockedUsers in vwSYCPMTReconnect.</remarks>
        <DataField("appendedby_name", True)> _
        <DataMember(Name:="AppendedByName", EmitDefaultValue:=False)> _
        Protected m_AppendedByName As String
        ''' <summary>
        ''' Name of the last user who edited the note summary.
        ''' </summary>
        ''' <Param Name="m_EditedByName">(dvcName): The Edited By Name variable which stores the value of the user who last edited the note summary.</param>
        ''' <remarks>From SYCPMTReconnect.m_EditedBy, then LockedUsers.UserName if user ID isn't found in SyCpmtd.  Note there's a join with LockedUsers in vwSYCPMTReconnect.</remarks>
        <DataField("editedby_name", True)> _
        <DataMember(Name:="EditedByName", EmitDefaultValue:=False)> _
        Protected m_EditedByName As String
        ''' <summary>
        ''' Date the last edit was done to the note summary.
        ''' </summary>
        ''' <Param Name="m_EditedDate">(datetime): The Notes Edit Date variable which stores the value of the Last Edit Date done to the note summary.</param>
        ''' <remarks>From SYCPMTReconnect.m_EditDate.</remarks>
        <DataField("edited_date", True)> _
        <DataMember(Name:="EditedDate", EmitDefaultValue:=False)> _
        Protected m_EditedDate As System.DateTime

        ''' <summary>
        ''' Holds the value that represents the title or heading of the note.
        ''' </summary>
        ''' <remarks>For Title, it is a Rules field and data from SycpmTa.</remarks>
        <DataMember(Name:="Title", EmitDefaultValue:=False)> _
        Protected m_Title As String
        ''' <summary>
        ''' Open, Closed or Pending notes.
        ''' </summary>
        ''' <remarks>For NoteStatus, it is a Rules field and data from Syccmn.</remarks>
        <DataMember(Name:="NoteStatus", EmitDefaultValue:=False)> _
        Protected m_NoteStatus As String
        ''' <summary>
        ''' From which program is the note coming from. Company, Professional client, Service Center or Reports.
        ''' </summary>
        ''' <remarks>For Source, data from SYCPMTR.</remarks>
        <DataMember(Name:="Source", EmitDefaultValue:=False)> _
        Protected m_Source As String
        ''' <summary>
        ''' Holds the value that uniquely identifies the note.
        ''' </summary>
        ''' <remarks>For NoteId, it is data from SYCPMTA.</remarks>
        <DataMember(Name:="NoteId", EmitDefaultValue:=False)> _
        Protected m_NoteId As Integer
        ''' <summary>
        ''' The application or line of business note type.
        ''' </summary>
        ''' <remarks>For NoteType,  it is a Rules field and data from Sypapr.</remarks>
        <DataMember(Name:="NoteType", EmitDefaultValue:=False)> _
        Protected m_NoteType As String
        ''' <summary>
        ''' The type of user the note is assigned to.
        ''' </summary>
        <DataMember(Name:="UserType", EmitDefaultValue:=False)> _
        Protected m_UserType As String
        ''' <summary>
        ''' Note key data.
        ''' </summary>
        ''' <remarks>From NoteLoader.NoteKeyStruct.</remarks>
        <DataMember(Name:="NoteKey", EmitDefaultValue:=False)> _
        Protected m_NoteKey As NoteKeyStruct

        ''' <summary>
        ''' Indicates whether the note is system generated or user generated.
        ''' </summary>
        <DataField("system_generated", True)> _
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> _
        Protected m_SystemGenerated As Boolean
        ''' <summary>
        ''' A status flag to indicate a note is private or not.
        ''' </summary>
        ''' <remarks>At form level, in the initial load events or form load, form data and keys data were given to the structure variable.</remarks>
        <DataField("is_private", True)> _
        <DataMember(Name:="IsPrivate", EmitDefaultValue:=False)> _
        Protected m_IsPrivate As Boolean
        ''' <summary>
        ''' A status flag to indicate a note is sticky note or not.
        ''' </summary>
        <DataField("is_sticky")> _
        <DataMember(Name:="IsSticky", EmitDefaultValue:=False)> _
        Protected m_IsSticky As Boolean
        ''' <summary>
        ''' A status flag to indicade whether the note is displayed to agent or not.
        ''' </summary>
        <DataField("display_to_agent_override")> _
        <DataMember(Name:="IsDisplayToAgentOverridden", EmitDefaultValue:=False)> _
        Protected m_IsDisplayToAgentOverridden As Boolean
        ''' <summary>
        ''' A flag to indicade whether the note is an Exception type or not. 
        ''' </summary>
        <DataField("is_exception")> _
        <DataMember(Name:="IsException", EmitDefaultValue:=False)> _
        Protected m_IsException As Boolean

#End Region

#Region " New "

        ''' <summary>
        ''' Constructor.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the <see cref="NoteSummary"/> class.
        ''' </summary>
        ''' <param name="systemGenerated">Indicates whether the note is system generated or user generated.</param>
        Public Sub New(systemGenerated As Boolean)
            ' Chains to the parameterless constructor before assigning the flag. SystemGenerated
            ' has no setter, so outside this class and its subclasses only this constructor and
            ' deserialization can make it True.
            Me.New()
            Me.m_SystemGenerated = systemGenerated
        End Sub

#End Region

#Region " Interface "

        ''' <summary>
        ''' Written By.
        ''' </summary>
        ''' <remarks>From SyCpmTi table.</remarks>
        Public Property WrittenBy() As String
            Get
                ' WrittenBy is one of the seven strings the serialization callbacks turn from
                ' blank to Nothing and back. A Nothing stored here reads as String.Empty once the
                ' object has been serialized.
                Return m_WrittenBy
            End Get
            Set(value As String)
                SetFieldValue(Me.m_WrittenBy, value, "WrittenBy", True)
            End Set
        End Property

        ''' <summary>
        ''' Date/time the note summary was created in the system.
        ''' </summary>
        ''' <remarks>From SyCpmTi table.</remarks>
        Public Property SystemDate() As DateTime
            Get
                ' The DateTime members are not handled by the callbacks. With EmitDefaultValue
                ' False, a value of DateTime.MinValue is not written and reads back as
                ' DateTime.MinValue.
                Return Me.m_SystemDate
            End Get
            Set(value As DateTime)
                SetFieldValue(Me.m_SystemDate, value, "SystemDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Date the note summary was added in Professional Client.
        ''' </summary>
        ''' <remarks>From sytran and SyCpmtr tables.</remarks>
        Public Property PCAddedDate() As DateTime
            Get
                Return Me.m_PCAddedDate
            End Get
            Set(value As DateTime)
                SetFieldValue(Me.m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Name of note summary owner.
        ''' </summary>
        ''' <remarks>From Plname table.</remarks>
        Public Property OwnerName() As String
            Get
                Return Me.m_OwnerName
            End Get
            Set(value As String)
                SetFieldValue(Me.m_OwnerName, value, "OwnerName", True)
            End Set
        End Property

        ''' <summary>
        ''' Name of user who last appended to the note summary.
        ''' </summary>
        ''' <remarks>From SYCPMTReconnect.m_AppendedBy, then LockedUsers.UserName if user ID isn't found in SyCpmtd.  Note there's a join with LockedUsers in vwSYCPMTReconnect.</remarks>
        Public Property AppendedByName() As String
            Get
                ' AppendedByName and EditedByName are not in the callbacks' list, so Nothing stays
                ' Nothing through serialization and an empty string is still written.
                Return Me.m_AppendedByName
            End Get
            Set(value As String)
                SetFieldValue(Me.m_AppendedByName, value, "AppendedByName", True)
            End Set
        End Property

        ''' <summary>
        ''' Name of the last user who edited the note summary.
        ''' </summary>
        ''' <remarks>From SYCPMTReconnect.m_EditedBy, then LockedUsers.UserName if user ID isn't found in SyCpmtd.  Note there's a join with LockedUsers in vwSYCPMTReconnect.</remarks>
        Public Property EditedByName() As String
            Get
                Return Me.m_EditedByName
            End Get
            Set(value As String)
                SetFieldValue(Me.m_EditedByName, value, "EditedByName", True)
            End Set
        End Property

        ''' <summary>
        ''' Date the last edit was done to the note summary.
        ''' </summary>
        ''' <remarks>From SYCPMTReconnect.m_EditDate.</remarks>
        Public Property EditedDate() As DateTime
            Get
                Return Me.m_EditedDate
            End Get
            Set(value As DateTime)
                ' Passes False as the last argument where most setters here pass True, and NoteKey
                ' does the same. Keep that argument as it is when changing this setter.
                SetFieldValue(Me.m_EditedDate, value, "EditedDate", False)
            End Set
        End Property

        ''' <summary>
        ''' Holds the value that represents the title or heading of the note.
        ''' </summary>
        ''' <remarks>For Title, it is a Rules field and data from SycpmTa.</remarks>
        Public Property Title() As String
            Get
                Return Me.m_Title
            End Get
            Set(value As String)
                SetFieldValue(Me.m_Title, value, "Title", True)
            End Set
        End Property

        ''' <summary>
        ''' Open, Closed or Pending notes.
        ''' </summary>
        ''' <remarks>For NoteStatus, it is a Rules field and data from Syccmn.</remarks>
        Public Property NoteStatus() As String
            Get
                Return Me.m_NoteStatus
            End Get
            Set(value As String)
                SetFieldValue(Me.m_NoteStatus, value, "NoteStatus", True)
            End Set
        End Property
        ''' <summary>
        ''' From which program is the note coming from. Company, Professional client, Service Center or Reports.
        ''' </summary>
        ''' <remarks>For Source, data from SYCPMTR.</remarks>
        Public Property Source() As String
            Get
                Return Me.m_Source
            End Get
            Set(value As String)
                SetFieldValue(Me.m_Source, value, "Source", True)
            End Set
        End Property

        ''' <summary>
        ''' Holds the value that uniquely identifies the note.
        ''' </summary>
        ''' <remarks>For NoteId, it is data from SYCPMTA.</remarks>
        Public Property NoteId() As Integer
            Get
                ' A NoteId of 0 is not written because of EmitDefaultValue False and reads back as
                ' 0.
                Return Me.m_NoteId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_NoteId, value, "NoteId", True)
            End Set
        End Property

        ''' <summary>
        ''' The application or line of business note type.
        ''' </summary>
        ''' <remarks>For NoteType,  it is a Rules field and data from Sypapr.</remarks>
        Public Property NoteType() As String
            Get
                Return Me.m_NoteType
            End Get
            Set(value As String)
                SetFieldValue(Me.m_NoteType, value, "NoteType", True)
            End Set
        End Property

        ''' <summary>
        ''' The type of user the note is assigned to.
        ''' </summary>
        Public Property UserType() As String
            Get
                Return Me.m_UserType
            End Get
            Set(value As String)
                SetFieldValue(Me.m_UserType, value, "UserType", True)
            End Set
        End Property

        ''' <summary>
        ''' Note key data.
        ''' </summary>
        ''' <remarks>From NoteLoader.NoteKeyStruct.</remarks>
        Public Property NoteKey() As NoteKeyStruct
            Get
                Return Me.m_NoteKey
            End Get
            Set(value As NoteKeyStruct)
                ' The NoteKey entry registered in Children writes through this setter, so both
                ' paths share the same SetFieldValue call.
                SetFieldValue(Me.m_NoteKey, value, "NoteKey", False)
            End Set
        End Property

        ''' <summary>
        ''' Indicates whether the note is system generated or user generated.
        ''' </summary>
        Public ReadOnly Property SystemGenerated() As Boolean
            Get
                Return Me.m_SystemGenerated
            End Get
        End Property

        ''' <summary>
        ''' A status flag to indicate a note is private or not.
        ''' </summary>
        ''' <remarks>At form level, in the initial load events or form load, form data and keys data were given to the structure variable.</remarks>
        Public Property IsPrivate() As Boolean
            Get
                ' The Boolean flags, SystemGenerated among them, are left out of the data when
                ' False and read back as False, so only True values travel.
                Return Me.m_IsPrivate
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_IsPrivate, value, "IsPrivate", True)
            End Set
        End Property

        ''' <summary>
        ''' A status flag to indicate a note is sticky note or not.
        ''' </summary>
        Public Property IsSticky() As Boolean
            Get
                Return Me.m_IsSticky
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_IsSticky, value, "IsSticky", True)
            End Set
        End Property

        ''' <summary>
        ''' A status flag to indicade whether the note is displayed to agent or not.
        ''' </summary>
        Public Property IsDisplayToAgentOverridden() As Boolean
            Get
                Return Me.m_IsDisplayToAgentOverridden
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_IsDisplayToAgentOverridden, value, "IsDisplayToAgentOverridden", True)
            End Set
        End Property

        ''' <summary>
        ''' A flag to indicade whether the note is an Exception type or not.
        ''' </summary>
        Public Property IsException() As Boolean
            Get
                Return Me.m_IsException
            End Get
            Set(value As Boolean)
                SetFieldValue(Me.m_IsException, value, "IsException", True)
            End Set
        End Property

#End Region

#Region " Children "

        <NonSerialized()> _
        Private m_Children As Children(Of NoteSummary)
        ''' <summary>
        ''' Gets the children.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Diamond.Common.Objects.Children
            Get
                ' Built on first access and then cached. The field is NonSerialized and is not a
                ' data member, so after deserialization it is Nothing and gets rebuilt here.
                If m_Children Is Nothing Then
                    ' Wraps MyBase.Children and registers NoteKey by name, with a getter and a
                    ' setter that both go through the NoteKey property.
                    m_Children = New Children(Of NoteSummary)(MyBase.Children)
                    m_Children.Add(Of NoteKeyStruct)("NoteKey", Function(x As NoteSummary) x.NoteKey, Sub(x As NoteSummary, y As NoteKeyStruct) x.NoteKey = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region " OnSerializing/d/Deserialized "
        ''' <summary>
        ''' This method is called prior to this object being serialized.
        ''' </summary>
        ''' <param name="context">streaming context</param>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Shadows Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only strings are set to Nothing so that EmitDefaultValue False
            ' leaves them out of the data. For example, a Title of three spaces is not written at
            ' all. OnSerialized and OnDeserialized must handle the same seven fields. Shadows
            ' hides the inherited method of the same name. The OnSerializing attribute, not the
            ' name, is what makes the serializer call this method.
            If String.IsNullOrWhiteSpace(Me.m_WrittenBy) Then Me.m_WrittenBy = Nothing
            If String.IsNullOrWhiteSpace(Me.m_OwnerName) Then Me.m_OwnerName = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Title) Then Me.m_Title = Nothing
            If String.IsNullOrWhiteSpace(Me.m_NoteStatus) Then Me.m_NoteStatus = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Source) Then Me.m_Source = Nothing
            If String.IsNullOrWhiteSpace(Me.m_NoteType) Then Me.m_NoteType = Nothing
            If String.IsNullOrWhiteSpace(Me.m_UserType) Then Me.m_UserType = Nothing
        End Sub

        ''' <summary>
        ''' This method is called after this object has been serialized.
        ''' </summary>
        ''' <param name="context">streaming context</param>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Shadows Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and puts String.Empty back into every field that OnSerializing
            ' cleared, so the sending object keeps no Nothing in these fields. Whitespace is not
            ' restored: a Title of three spaces is String.Empty once serialization finishes.
            If m_WrittenBy Is Nothing Then Me.m_WrittenBy = String.Empty
            If m_OwnerName Is Nothing Then Me.m_OwnerName = String.Empty
            If m_Title Is Nothing Then Me.m_Title = String.Empty
            If m_NoteStatus Is Nothing Then Me.m_NoteStatus = String.Empty
            If m_Source Is Nothing Then Me.m_Source = String.Empty
            If m_NoteType Is Nothing Then Me.m_NoteType = String.Empty
            If m_UserType Is Nothing Then Me.m_UserType = String.Empty
        End Sub

        ''' <summary>
        ''' This method is called after this object has been deserialized.
        ''' </summary>
        ''' <param name="context">streaming context</param>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Shadows Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A member missing from the data leaves its field Nothing, so each field is set to
            ' String.Empty here. Blank, whitespace-only and Nothing values on the sender therefore
            ' all arrive as String.Empty.
            If m_WrittenBy Is Nothing Then Me.m_WrittenBy = String.Empty
            If m_OwnerName Is Nothing Then Me.m_OwnerName = String.Empty
            If m_Title Is Nothing Then Me.m_Title = String.Empty
            If m_NoteStatus Is Nothing Then Me.m_NoteStatus = String.Empty
            If m_Source Is Nothing Then Me.m_Source = String.Empty
            If m_NoteType Is Nothing Then Me.m_NoteType = String.Empty
            If m_UserType Is Nothing Then Me.m_UserType = String.Empty
        End Sub

#End Region

    End Class

End Namespace
