' Describes one history row for a company state, both as a serializable data contract and as a
' database record. A DataTable attribute names the table and its two key columns, and a DataField
' attribute ties each field to a column. Every setter passes the field, the new value, the
' property name and True to SetFieldValue of the base InsTableObject instead of assigning
' directly, so the base class handles every change the same way. Members use EmitDefaultValue set
' to False, so zeros, False, the default DateTime and Nothing are left out of the output. The
' serialization callbacks keep FileName as an empty string in memory but write it as Nothing.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.DMV

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "DMVCompanyStateHistory", "", New String() {"companystate_id", "dmvcompanystatehistory_num"})>
    Public Class HistoryItem
        Inherits InsTableObject

#Region " Private Members "

        ''' <summary>
        ''' With EmitDefaultValue False, a count of zero is not written. On reading, an absent
        ''' member leaves the field at zero, so zero survives a round trip even though it never
        ''' appears in the output.
        ''' </summary>
        <DataMember(Name:="AddedRecordCount", EmitDefaultValue:=False), DataField("added_record_count")>
        Protected m_AddedRecordCount As Integer

        <DataMember(Name:="CompanyStateId", EmitDefaultValue:=False), DataField("companystate_id")>
        Protected m_CompanyStateId As Integer

        ''' <summary>
        ''' Byte-typed ids hold only 0 through 255, and 0 is omitted from serialized output like the
        ''' other defaults.
        ''' </summary>
        <DataMember(Name:="DataIndicatorTypeId", EmitDefaultValue:=False), DataField("dmvdataindicatortype_id")>
        Protected m_DataIndicatorTypeId As Byte

        <DataMember(Name:="DataModeTypeId", EmitDefaultValue:=False), DataField("dmvdatamodetype_id")>
        Protected m_DataModeTypeId As Byte

        <DataMember(Name:="DeletedRecordCount", EmitDefaultValue:=False), DataField("deleted_record_count")>
        Protected m_DeletedRecordCount As Integer

        ''' <summary>
        ''' An unset DateTime equals DateTime.MinValue, which EmitDefaultValue False leaves out of
        ''' the output.
        ''' </summary>
        <DataMember(Name:="EndingDate", EmitDefaultValue:=False), DataField("ending_date")>
        Protected m_EndingDate As DateTime

        <DataMember(Name:="FileName", EmitDefaultValue:=False), DataField("file_name")>
        Protected m_FileName As String

        <DataMember(Name:="HistoryNumber", EmitDefaultValue:=False), DataField("dmvcompanystatehistory_num")>
        Protected m_HistoryNumber As Integer

        <DataMember(Name:="InvalidDLNRecordCount", EmitDefaultValue:=False), DataField("invalid_dln_record_count")>
        Protected m_InvalidDLNRecordCount As Integer

        <DataMember(Name:="InvalidVINRecordCount", EmitDefaultValue:=False), DataField("invalid_vin_record_count")>
        Protected m_InvalidVINRecordCount As Integer

        <DataMember(Name:="ManualProcess", EmitDefaultValue:=False), DataField("manual_process")>
        Protected m_ManualProcess As Boolean

        <DataMember(Name:="Result", EmitDefaultValue:=False), DataField("result")>
        Protected m_Result As Byte

        <DataMember(Name:="StartingDate", EmitDefaultValue:=False), DataField("starting_date")>
        Protected m_StartingDate As DateTime

        <DataMember(Name:="TotalRecordCount", EmitDefaultValue:=False), DataField("total_record_count")>
        Protected m_TotalRecordCount As Integer

        <DataMember(Name:="UserId", EmitDefaultValue:=False), DataField("users_id")>
        Protected m_UserId As Integer

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False), DataField("companystatelob_id")>
        Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' This field is not a data member and is marked NonSerialized, so the typed children
        ''' wrapper never travels with the object. The Children getter rebuilds it after
        ''' deserialization.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of HistoryItem)

#End Region


#Region " Public Properties "

        Public Property AddedRecordCount() As Integer
            Get
                Return m_AddedRecordCount
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_AddedRecordCount, Value, "AddedRecordCount", True)
            End Set
        End Property

        Public Property CompanyStateId() As Integer
            Get
                Return m_CompanyStateId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CompanyStateId, Value, "CompanyStateId", True)
            End Set
        End Property

        Public Property DataIndicatorTypeId() As Byte
            Get
                Return m_DataIndicatorTypeId
            End Get
            Set(ByVal Value As Byte)
                SetFieldValue(m_DataIndicatorTypeId, Value, "DataIndicatorTypeId", True)
            End Set
        End Property

        Public Property DataModeTypeId() As Byte
            Get
                Return m_DataModeTypeId
            End Get
            Set(ByVal Value As Byte)
                SetFieldValue(m_DataModeTypeId, Value, "DataModeTypeId", True)
            End Set
        End Property

        Public Property DeletedRecordCount() As Integer
            Get
                Return m_DeletedRecordCount
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DeletedRecordCount, Value, "DeletedRecordCount", True)
            End Set
        End Property

        Public Property EndingDate() As DateTime
            Get
                Return m_EndingDate
            End Get
            Set(ByVal Value As DateTime)
                SetFieldValue(m_EndingDate, Value, "EndingDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns whatever the callbacks leave in place. After deserialization or a
        ''' completed write, it is an empty string rather than Nothing when no name was present.
        ''' </summary>
        Public Property FileName() As String
            Get
                Return m_FileName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FileName, Value, "FileName", True)
            End Set
        End Property

        Public Property HistoryNumber() As Integer
            Get
                Return m_HistoryNumber
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_HistoryNumber, Value, "HistoryNumber", True)
            End Set
        End Property

        Public Property InvalidDLNRecordCount() As Integer
            Get
                Return m_InvalidDLNRecordCount
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_InvalidDLNRecordCount, Value, "InvalidDLNRecordCount", True)
            End Set
        End Property

        Public Property InvalidVINRecordCount() As Integer
            Get
                Return m_InvalidVINRecordCount
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_InvalidVINRecordCount, Value, "InvalidVINRecordCount", True)
            End Set
        End Property

        Public Property ManualProcess() As Boolean
            Get
                Return m_ManualProcess
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_ManualProcess, Value, "ManualProcess", True)
            End Set
        End Property

        Public Property Result() As Byte
            Get
                Return m_Result
            End Get
            Set(ByVal Value As Byte)
                SetFieldValue(m_Result, Value, "Result", True)
            End Set
        End Property

        Public Property StartingDate() As DateTime
            Get
                Return m_StartingDate
            End Get
            Set(ByVal Value As DateTime)
                SetFieldValue(m_StartingDate, Value, "StartingDate", True)
            End Set
        End Property

        Public Property TotalRecordCount() As Integer
            Get
                Return m_TotalRecordCount
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_TotalRecordCount, Value, "TotalRecordCount", True)
            End Set
        End Property

        Public Property UserId() As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_UserId, Value, "UserId", True)
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CompanyStateLobId, Value, "CompanyStateLobId", True)
            End Set
        End Property

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Created lazily on first read as a wrapper typed to HistoryItem around the
                ' collection from MyBase.Children. Later reads return the same instance, so the
                ' wrapper is built from whatever MyBase.Children returns at that first call.
                If (m_Children Is Nothing) Then m_Children = New Children(Of HistoryItem)(MyBase.Children)
                Return m_Children
            End Get
        End Property

#End Region


#Region " Serialization Methods "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Before writing, an empty or whitespace-only name becomes Nothing so that
            ' EmitDefaultValue False drops the member. For example, a name of three spaces is not
            ' sent at all.
            If (String.IsNullOrWhiteSpace(m_FileName)) Then m_FileName = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Restores the empty-string form once writing is done. A name that was three spaces
            ' before writing is an empty string afterwards, so serializing can change the
            ' in-memory value.
            If (m_FileName Is Nothing) Then m_FileName = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A missing FileName member arrives as Nothing, so it is set to an empty string and
            ' readers of the property get an empty string instead of Nothing.
            If (m_FileName Is Nothing) Then m_FileName = String.Empty
        End Sub

#End Region

    End Class
End Namespace
