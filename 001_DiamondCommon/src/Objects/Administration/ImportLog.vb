' Records the result of an agency information import run: a header row with begin and end dates,
' file name and user, plus a collection of detail rows keyed by import type, each holding add,
' update and delete counts with their failure counts and an invalid node count. Header and details
' share the agencyinformationimportlog_id column, and KnownType registers the detail type with the
' data contract serializer so the Details collection can carry it. Every property write goes
' through SetFieldValue2 inherited from InsTableObject.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

#Region " AgencyInformationImportLog Class "

    ''' <summary>
    ''' AgencyInformationImportLog object.
    ''' </summary>
    '''<remarks>
    ''' </remarks>
    <System.Serializable()>
    <CLSCompliant(True)> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Administration/")>
    <DataTable("Connection_Diamond", "AgencyInformationImportLog", "agencyinformationimportlog_id", "agencyinformationimportlog_id")> _
    <DataFieldMissing("added_date")> _
    <KnownType(GetType(AgencyInformationImportLogDetail))> _
    Partial Public Class AgencyInformationImportLog : Inherits InsTableObject

#Region " Class Member Declarations "

        ''' <summary>
        ''' Key column of the log row in the DataTable attribute; detail rows carry a column of the
        ''' same name.
        ''' </summary>
        <DataField("agencyinformationimportlog_id")> _
        <DataMember(Name:="AgencyInformationImportLogId", EmitDefaultValue:=False)> _
        Protected m_AgencyInformationImportLogId As Int32
        ''' <summary>
        ''' Both dates start at 1 January 1800 rather than Date's default, so
        ''' EmitDefaultValue:=False does not suppress them and an unset date is still serialized as
        ''' 1800-01-01.
        ''' </summary>
        <DataField("begin_date")> _
        <DataMember(Name:="BeginDate", EmitDefaultValue:=False)> _
        Protected m_BeginDate As New Date(1800, 1, 1)
        <DataField("end_date")> _
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Protected m_EndDate As New Date(1800, 1, 1)
        <DataField("file_name")> _
        <DataMember(Name:="FileName", EmitDefaultValue:=False)> _
        Protected m_FileName As String
        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Int32
        ''' <summary>
        ''' Has no DataField attribute, unlike the column fields above, and is not created on
        ''' demand, so Details returns Nothing until a collection is assigned or deserialized.
        ''' </summary>
        <DataMember(Name:="Details", EmitDefaultValue:=False)>
        Private m_Details As InsCollection(Of AgencyInformationImportLogDetail)

#End Region

#Region " Class Property Declarations "

        Public Property AgencyInformationImportLogId() As Int32
            Get
                Return Me.m_AgencyInformationImportLogId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_AgencyInformationImportLogId, Value, "AgencyInformationImportLogId", True)
            End Set
        End Property

        Public Property BeginDate() As Date
            Get
                Return Me.m_BeginDate
            End Get
            Set(ByVal Value As Date)
                SetFieldValue2(Me.m_BeginDate, Value, "BeginDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the field as is; callers that add details must assign a collection first or
        ''' check for Nothing.
        ''' </summary>
        Public Property Details() As InsCollection(Of AgencyInformationImportLogDetail)
            Get
                Return Me.m_Details
            End Get
            Set(ByVal Value As InsCollection(Of AgencyInformationImportLogDetail))
                SetFieldValue2(Me.m_Details, Value, "Details", True)
            End Set
        End Property

        ''' <summary>
        ''' EndDate shares the 1800-01-01 starting value with BeginDate, so a run whose end was
        ''' never recorded still serializes that date.
        ''' </summary>
        Public Property EndDate() As Date
            Get
                Return Me.m_EndDate
            End Get
            Set(ByVal Value As Date)
                SetFieldValue2(Me.m_EndDate, Value, "EndDate", True)
            End Set
        End Property

        ''' <summary>
        ''' FileName has no serialization callbacks, so an empty string is written as is while
        ''' Nothing is left out.
        ''' </summary>
        Public Property FileName() As String
            Get
                Return Me.m_FileName
            End Get
            Set(ByVal Value As String)
                SetFieldValue2(Me.m_FileName, Value, "FileName", True)
            End Set
        End Property

        Public Property UsersId() As Int32
            Get
                Return Me.m_UsersId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_UsersId, Value, "UsersId", True)
            End Set
        End Property

#End Region

#Region " Class Method Declarations "

        ''' <exclude />
        Public Overrides Function ToString() As String

            ' Example: id 12, file "agents.xml" and three details give "(Id: 12) File: agents.xml
            ' Details: 3"; the count comes from SafeCount on the collection.
            Return String.Format("(Id: {0}) File: {1} Details: {2}", Me.AgencyInformationImportLogId, Me.FileName, Me.Details.SafeCount)

        End Function

#End Region

    End Class

#End Region
#Region " AgencyInformationImportLogDetail Class "

    ''' <summary>
    ''' AgencyInformationImportLogDetail object.
    ''' </summary>
    '''<remarks>
    ''' </remarks>
    <System.Serializable()>
    <CLSCompliant(True)> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Administration/")>
    <DataTable("Connection_Diamond", "AgencyInformationImportLogDetail", "", "agencyinformationimportlog_id", "agencyinformationimporttype_id")> _
    <DataFieldMissing("added_date")> _
    Public Class AgencyInformationImportLogDetail : Inherits InsTableObject

#Region " Class Member Declarations "

        ''' <summary>
        ''' Records added, updated and deleted are each counted next to a matching failure count;
        ''' any count of 0 is left out of the serialized output and reads back as 0.
        ''' </summary>
        <DataField("add_count")> _
        <DataMember(Name:="AddCount", EmitDefaultValue:=False)> _
        Protected m_AddCount As Int32
        <DataField("add_failure_count")> _
        <DataMember(Name:="AddFailureCount", EmitDefaultValue:=False)> _
        Protected m_AddFailureCount As Int32
        ''' <summary>
        ''' This column and the import type id form the detail row's key in the DataTable attribute,
        ''' and the column name matches the header's key. Its DataMember name is spelled
        ''' AgencyinformationimportlogId with a lowercase i, so the serialized form uses that exact
        ''' spelling, and changing it changes the contract.
        ''' </summary>
        <DataField("agencyinformationimportlog_id")> _
        <DataMember(Name:="AgencyinformationimportlogId", EmitDefaultValue:=False)> _
        Protected m_AgencyInformationImportLogId As Int32
        <DataField("agencyinformationimporttype_id")> _
        <DataMember(Name:="AgencyInformationImportTypeId", EmitDefaultValue:=False)> _
        Protected m_AgencyInformationImportTypeId As Int32
        <DataField("delete_count")> _
        <DataMember(Name:="DeleteCount", EmitDefaultValue:=False)> _
        Protected m_DeleteCount As Int32
        <DataField("delete_failure_count")> _
        <DataMember(Name:="DeleteFailureCount", EmitDefaultValue:=False)> _
        Protected m_DeleteFailureCount As Int32
        <DataField("invalid_node_count")> _
        <DataMember(Name:="InvalidNodeCount", EmitDefaultValue:=False)> _
        Protected m_InvalidNodeCount As Int32
        <DataField("update_count")> _
        <DataMember(Name:="UpdateCount", EmitDefaultValue:=False)> _
        Protected m_UpdateCount As Int32
        <DataField("update_failure_count")> _
        <DataMember(Name:="UpdateFailureCount", EmitDefaultValue:=False)> _
        Protected m_UpdateFailureCount As Int32

#End Region
#Region " Class Property Declarations "

        Public Property AddCount() As Int32
            Get
                Return Me.m_AddCount
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_AddCount, Value, "AddCount", True)
            End Set
        End Property

        Public Property AddFailureCount() As Int32
            Get
                Return Me.m_AddFailureCount
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_AddFailureCount, Value, "AddFailureCount", True)
            End Set
        End Property

        Public Property AgencyInformationImportLogId() As Int32
            Get
                Return Me.m_AgencyInformationImportLogId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_AgencyInformationImportLogId, Value, "AgencyInformationImportLogId", True)
            End Set
        End Property

        Public Property AgencyInformationImportTypeId() As Int32
            Get
                Return Me.m_AgencyInformationImportTypeId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_AgencyInformationImportTypeId, Value, "AgencyInformationImportTypeId", True)
            End Set
        End Property

        Public Property DeleteCount() As Int32
            Get
                Return Me.m_DeleteCount
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_DeleteCount, Value, "DeleteCount", True)
            End Set
        End Property

        Public Property DeleteFailureCount() As Int32
            Get
                Return Me.m_DeleteFailureCount
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_DeleteFailureCount, Value, "DeleteFailureCount", True)
            End Set
        End Property

        Public Property InvalidNodeCount() As Int32
            Get
                Return Me.m_InvalidNodeCount
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_InvalidNodeCount, Value, "InvalidNodeCount", True)
            End Set
        End Property

        Public Property UpdateCount() As Int32
            Get
                Return Me.m_UpdateCount
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_UpdateCount, Value, "UpdateCount", True)
            End Set
        End Property

        ''' <summary>
        ''' Each failure count is stored apart from its success count; nothing in this class derives
        ''' one from the other or checks their totals.
        ''' </summary>
        Public Property UpdateFailureCount() As Int32
            Get
                Return Me.m_UpdateFailureCount
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue2(Me.m_UpdateFailureCount, Value, "UpdateFailureCount", True)
            End Set
        End Property

#End Region
#Region " Class Method Declarations "

        ''' <exclude />
        Public Overrides Function ToString() As String

            ' Shows only the key pair: log id 7 and type 2 give "(Id: 7) Type: 2"; the counts are
            ' not included.
            Return String.Format("(Id: {0}) Type: {1}", Me.AgencyInformationImportLogId, Me.AgencyInformationImportTypeId)

        End Function

#End Region

    End Class

#End Region

End Namespace
