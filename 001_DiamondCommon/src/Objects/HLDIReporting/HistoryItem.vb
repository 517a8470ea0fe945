' Holds one row of HLDI report run history: the company-state and run number it belongs to, the
' reporting window, the output file name, the user, a byte result and the count of records
' written. Each property reads its protected backing field directly and writes through the
' inherited SetFieldValue helper, so any handling that helper adds is skipped when a field is
' assigned directly. Fields carry DataField column names for table mapping and DataMember names
' for data contract serialization, which leaves out members that hold their type's default value.
' Three serialization callbacks drop a blank FileName from the written output, then put back an
' empty string after writing and after reading, so FileName is not Nothing after either step.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.HLDIReporting

    ''' <summary>
    ''' A Condensed HLDI report
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "HLDIReportHistory", "", "companystate_id", "hldireporthistory_num")>
    Public Class HistoryItem
        Inherits InsTableObject

#Region " Data "

        ''' <summary>
        ''' Maps to companystate_id, which is also the first of the two column names at the end of
        ''' the DataTable attribute; because EmitDefaultValue is False, a 0 id is not written to
        ''' contract output.
        ''' </summary>
        <DataField("companystate_id")>
        <DataMember(Name:="CompanyStateId", EmitDefaultValue:=False)>
        Protected m_CompanyStateId As Integer

        ''' <summary>
        ''' Maps to hldireporthistory_num, the other column named at the end of the DataTable
        ''' attribute alongside companystate_id.
        ''' </summary>
        <DataField("hldireporthistory_num")>
        <DataMember(Name:="HLDIReportHistoryNumber", EmitDefaultValue:=False)>
        Protected m_HLDIReportHistoryNumber As Integer

        ''' <summary>
        ''' the starting date of the report
        ''' </summary>
        <DataField("starting_date")>
        <DataMember(Name:="StartingDate", EmitDefaultValue:=False)>
        Protected m_StartingDate As Date

        ''' <summary>
        ''' the ending date of the report
        ''' </summary>
        <DataField("ending_date")>
        <DataMember(Name:="EndingDate", EmitDefaultValue:=False)>
        Protected m_EndingDate As Date

        ''' <summary>
        ''' the name of the file that this report produced
        ''' </summary>
        <DataField("file_name")>
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Protected m_FileName As String

        ''' <summary>
        ''' the user who started this report
        ''' </summary>
        <DataField("users_id")>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Protected m_UserId As Integer

        ''' <summary>
        ''' Whether or not the report was successful
        ''' </summary>
        <DataField("result")>
        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Protected m_Result As Byte

        ''' <summary>
        ''' the number of records written out to the report
        ''' </summary>
        <DataField("record_count")>
        <DataMember(Name:="RecordCount", EmitDefaultValue:=False)>
        Protected m_RecordCount As Integer

#End Region

#Region " Properties "

        'Company Identifier
        Public Property CompanyStateId As Integer
            Get
                Return Me.m_CompanyStateId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_CompanyStateId, value, "CompanyStateId", True)
            End Set
        End Property


        ''' <summary>
        ''' Like every property in this class, the getter returns the field and the setter passes
        ''' the field, the new value, a literal name string and True to SetFieldValue; renaming the
        ''' property leaves that literal unchanged.
        ''' </summary>
        Public Property HLDIReportHistoryNumber As Integer
            Get
                Return Me.m_HLDIReportHistoryNumber
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_HLDIReportHistoryNumber, value, "HLDIReportHistoryNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' StartingDate and EndingDate are plain Date values whose unset value, Date.MinValue, is
        ''' left out of contract output.
        ''' </summary>
        Public Property StartingDate As Date
            Get
                Return Me.m_StartingDate
            End Get

            Set(ByVal value As Date)
                SetFieldValue(Me.m_StartingDate, value, "StartingDate", True)
            End Set
        End Property

        Public Property EndingDate As Date
            Get
                Return Me.m_EndingDate
            End Get

            Set(ByVal value As Date)
                SetFieldValue(Me.m_EndingDate, value, "EndingDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Can hold Nothing or whitespace while the object is in use; only the serialization
        ''' callbacks below change such values, to Nothing while writing and to an empty string
        ''' afterwards.
        ''' </summary>
        Public Property FileName As String
            Get
                Return Me.m_FileName
            End Get

            Set(ByVal value As String)
                SetFieldValue(Me.m_FileName, value, "FileName", True)
            End Set
        End Property

        Public Property UserId As Integer
            Get
                Return Me.m_UserId
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_UserId, value, "UserId", True)
            End Set
        End Property

        ''' <summary>
        ''' A single byte whose values get no meaning in this class; 0 is omitted from contract
        ''' output.
        ''' </summary>
        Public Property Result As Byte
            Get
                Return Me.m_Result
            End Get

            Set(ByVal value As Byte)
                SetFieldValue(Me.m_Result, value, "Result", True)
            End Set
        End Property

        Public Property RecordCount As Integer
            Get
                Return Me.m_RecordCount
            End Get

            Set(ByVal value As Integer)
                SetFieldValue(Me.m_RecordCount, value, "RecordCount", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Built from MyBase.Children on the first read and cached in m_Children, so every later
        ''' read returns that same instance.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of HistoryItem)(MyBase.Children)
                End If

                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Excluded from binary serialization, so a deserialized object starts with Nothing here
        ''' and the getter above rebuilds it on the next access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of HistoryItem)

#Region " Serialization Methods "

        ''' <summary>
        ''' Runs just before writing: Nothing, an empty string, or whitespace such as three spaces
        ''' all become Nothing, which EmitDefaultValue False then leaves out of the output.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_FileName) Then
                Me.m_FileName = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after writing and turns a Nothing FileName into an empty string, so a name of three
        ''' spaces set before serializing ends up as an empty string rather than its original
        ''' spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_FileName Is Nothing Then
                Me.m_FileName = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading; a FileName missing from the stream arrives as Nothing because
        ''' constructors and field initializers do not run during deserialization, and is replaced
        ''' here with an empty string.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_FileName Is Nothing Then
                Me.m_FileName = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
