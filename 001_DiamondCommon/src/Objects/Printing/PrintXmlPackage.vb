' Holds one row of the PrintXMLPackage table, whose DataTable attribute lists the printxml_id,
' billingaccount_id and printxmlpackage_num columns, all of which PrintXml also carries. The row
' also holds batch and real-time status values, a flag and an export date. Fields follow the same
' DataField and DataMember pattern as PrintXml, and the serialization callbacks apply the same
' blank-to-Nothing-and-back handling, here only to the GUID string.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Printing
''' <summary>
''' The fourth DataTable argument is empty with three column names after it, and DataFieldMissing
''' names three columns here rather than PrintXml's one.
''' </summary>
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "PrintXMLPackage", "", "printxml_id", "billingaccount_id", "printxmlpackage_num")> _
<DataFieldMissing("detailstatuscode_id", "added_date", "pcadded_date")> _
Public Class PrintXmlPackage
    Inherits InsPolicyObject

    Public Sub New()

    End Sub

#Region "Fields"

    ''' <summary>
    ''' A plain Integer, while PrintXml holds the same printxml_id column as an IdValue, so moving
    ''' values between the two PrintXmlId properties must account for that difference.
    ''' </summary>
    <DataField("printxml_id")> _
    <DataMember(Name:="PrintXmlId", EmitDefaultValue:=False)> _
    Protected m_PrintXmlId As Integer

    <DataField("billingaccount_id")> _
    <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
    Protected m_BillingAccountId As Integer

    <DataField("printxmlpackage_num")> _
    <DataMember(Name:="PrintXmlPackageNum", EmitDefaultValue:=False)> _
    Protected m_PrintXmlPackageNum As Integer

    <DataField("batchstatus_id")> _
    <DataMember(Name:="BatchStatus", EmitDefaultValue:=False)> _
    Protected m_BatchStatus As Integer

    <DataField("realtimestatus_id")> _
    <DataMember(Name:="RealTimeStatus", EmitDefaultValue:=False)> _
    Protected m_RealTimeStatus As Integer

    <DataField("brandnew")> _
    <DataMember(Name:="BrandNew", EmitDefaultValue:=False)> _
    Protected m_BrandNew As Boolean

    ''' <summary>
    ''' Maps the print_guid column, like PrintXml.PrintGUID, but serializes under the member name
    ''' GUID, so the two classes do not share a serialized name for it.
    ''' </summary>
    <DataField("print_guid")> _
    <DataMember(Name:="GUID", EmitDefaultValue:=False)> _
    Protected m_GUID As String

    <DataField("exportstatus_date", True)> _
    <DataMember(Name:="ExportStatusDate", EmitDefaultValue:=False)> _
    Protected m_ExportStatusDate As Date

#End Region

#Region "Properties"

    Public Property PrintXmlId() As Integer
        Get
            Return m_PrintXmlId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PrintXmlId, value, "PrintXmlId")
        End Set
    End Property

    Public Property BillingAccountId() As Integer
        Get
            Return m_BillingAccountId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BillingAccountId, value, "BillingAccountId")
        End Set
    End Property

    Public Property PrintXmlPackageNum() As Integer
        Get
            Return m_PrintXmlPackageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PrintXmlPackageNum, value, "PrintXmlPackageNum")
        End Set
    End Property

    Public Property BatchStatus() As Integer
        Get
            Return m_BatchStatus
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_BatchStatus, value, "BatchStatus")
        End Set
    End Property

    Public Property RealTimeStatus() As Integer
        Get
            Return m_RealTimeStatus
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_RealTimeStatus, value, "RealTimeStatus")
        End Set
    End Property

    Public Property BrandNew() As Boolean
        Get
            Return m_BrandNew
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_BrandNew, value, "BrandNew")
        End Set
    End Property

    Public Property GUID() As String
        Get
            Return m_GUID
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_GUID, value, "GUID")
        End Set
    End Property

    Public Property ExportStatusDate() As Date
        Get
            Return m_ExportStatusDate
        End Get
        Set(ByVal value As Date)
            SetFieldValue(m_ExportStatusDate, value, "ExportStatusDate")
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' A blank or whitespace GUID is written as no member at all. OnSerializedMethod then sets it
    ''' to String.Empty, so a GUID of "  " ends as an empty string.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_GUID) Then
            m_GUID = Nothing
        End If
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_GUID Is Nothing Then
            m_GUID = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' A package serialized with a blank GUID arrives without that member and is left holding
    ''' Nothing, which this turns into String.Empty.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_GUID Is Nothing Then
            m_GUID = String.Empty
        End If
    End Sub

#End Region

End Class
End Namespace
