Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.ScheduleImportExport

Namespace Objects.ScheduleImportExport
''' <summary>
''' History row for one schedule import or export. The key is policy_id, policyimage_num and
''' import_num; importhistory_num is a separate column.
''' </summary>
<Serializable>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "ImportHistory", "", "policy_id", "policyimage_num", "import_num")>
Public Class ImportHistory
    Inherits InsPolicyObject

    ''' <summary>
    ''' The three key columns listed in the class's DataTable attribute have no fields here. This
    ''' class declares only the non-key columns.
    ''' </summary>
    <DataMember(Name:="ImportHistoryNum", EmitDefaultValue:=False)>
    <DataField("importhistory_num")>
    Protected m_ImportHistoryNum As Integer
    Public Property ImportHistoryNum As Integer
        Get
            Return Me.m_ImportHistoryNum
        End Get
        Set(ByVal aa_Value As Integer)
            ' Unlike ErrorLogSalesForceDetail, these setters assign the fields directly and do not
            ' call SetFieldValue.
            Me.m_ImportHistoryNum = aa_Value
        End Set
    End Property

    ''' <summary>
    ''' The column is importexporttype_id. Callers holding an ImportExportType enum value must
    ''' convert it to Integer before assigning it here. A value of 0 is left out of serialized
    ''' output.
    ''' </summary>
    <DataMember(Name:="ImportExportType", EmitDefaultValue:=False)>
    <DataField("importexporttype_id")>
    Protected m_ImportExportType As Integer
    ''' <summary>
    ''' Held as a plain Integer, not the ImportExportType enum that ImportResult and
    ''' ImportExportConfig use.
    ''' </summary>
    Public Property ImportExportType As Integer
        Get
            Return Me.m_ImportExportType
        End Get
        Set(ByVal aa_Value As Integer)
            Me.m_ImportExportType = aa_Value
        End Set
    End Property

    <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)>
    <DataField("attachment_id")>
    Protected m_AttachmentId As Integer
    Public Property AttachmentId As Integer
        Get
            Return Me.m_AttachmentId
        End Get
        Set(ByVal aa_Value As Integer)
            ' A direct assignment means a new value replaces the field with no other step run.
            ' This differs from the SetFieldValue route in ErrorLogSalesForceDetail.
            Me.m_AttachmentId = aa_Value
        End Set
    End Property

    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    <DataField("users_id")>
    Protected m_UsersId As Integer
    Public Property UsersId As Integer
        Get
            Return Me.m_UsersId
        End Get
        Set(ByVal aa_Value As Integer)
            Me.m_UsersId = aa_Value
        End Set
    End Property

    ''' <summary>
    ''' This string has no initializer, so it starts as Nothing, unlike the String.Empty fields in
    ''' ErrorLogSalesForceDetail. While it is Nothing, EmitDefaultValue:=False leaves it out of
    ''' serialized output.
    ''' </summary>
    <DataMember(Name:="DiamondVersion", EmitDefaultValue:=False)>
    <DataField("diamond_version")>
    Protected m_DiamondVersion As String
    Public Property DiamondVersion As String
        Get
            Return Me.m_DiamondVersion
        End Get
        Set(ByVal aa_Value As String)
            Me.m_DiamondVersion = aa_Value
        End Set
    End Property

    ''' <summary>
    ''' The property name UserName is only the DataContract name; the database column comes from the
    ''' "login_name" string in DataField. Renaming the property therefore does not change the column
    ''' it maps to.
    ''' </summary>
    <DataMember(Name:="UserName", EmitDefaultValue:=False)>
    <DataField("login_name", True)>
    Protected m_UserName As String
    Public Property UserName As String
        Get
            Return Me.m_UserName
        End Get
        Set(ByVal aa_Value As String)
            Me.m_UserName = aa_Value
        End Set
    End Property

    ''' <summary>
    ''' m_FileName is Private, while the other fields are Protected. Derived classes can only reach
    ''' this value through the FileName property.
    ''' </summary>
    <DataMember(Name:="FileName", EmitDefaultValue:=False)>
    <DataField("filename", True)>
    Private m_FileName As String
    Public Property FileName As String
        Get
            Return Me.m_FileName
        End Get
        Set(ByVal aa_Value As String)
            Me.m_FileName = aa_Value
        End Set
    End Property

End Class
End Namespace
