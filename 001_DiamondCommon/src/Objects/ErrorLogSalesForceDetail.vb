Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects
''' <summary>
''' Row of the ErrorLogSalesForceDetail table, keyed by errorlog_id. It records a CRM request that
''' failed and whether it should be reprocessed or already has been.
''' </summary>
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Definition("Sales Force Exception Details and Exception Process Management")>
<DataTable("Connection_Company", "ErrorLogSalesForceDetail", "", "errorlog_id")>
<DataFieldMissing("detailstatuscode_id", "added_date")>
Public Class ErrorLogSalesForceDetail
    Inherits InsPolicyDetailTableObject

    ''' <summary>
    ''' The errorlog_id column behind this field is the table key named in the class's DataTable
    ''' attribute. EmitDefaultValue:=False drops the member from DataContract output while it is 0,
    ''' so an unsaved row serializes with no ErrorLogId at all.
    ''' </summary>
    <DataField("errorlog_id")>
    <DataMember(Name:="ErrorLogId", EmitDefaultValue:=False)>
    Protected m_ErrorLogId As Integer
    Public Property ErrorLogId As Integer
        Get
            Return Me.m_ErrorLogId
        End Get
        Set(ByVal aa_Value As Integer)
            ' Setters go through SetFieldValue with the property name. Assigning an m_ field
            ' directly skips that call, and the name string must stay equal to the property name.
            Me.SetFieldValue(Me.m_ErrorLogId, aa_Value, "ErrorLogId", True)
        End Set
    End Property

    <DataField("claimcontrol_id")>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Protected m_ClaimControlId As Integer
    Public Property ClaimControlId As Integer
        Get
            Return Me.m_ClaimControlId
        End Get
        Set(ByVal aa_Value As Integer)
            ' Each setter passes the backing field, the new value, the matching property name and
            ' True, so a new column needs all four kept in step.
            Me.SetFieldValue(Me.m_ClaimControlId, aa_Value, "ClaimControlId", True)
        End Set
    End Property

    ''' <summary>
    ''' Because EmitDefaultValue is False, a False flag is left out of the serialized data, and the
    ''' reader gets False back as the type default. A missing flag and a False one therefore cannot
    ''' be told apart.
    ''' </summary>
    <DataField("reprocess")>
    <DataMember(Name:="Reprocess", EmitDefaultValue:=False)>
    Protected m_Reprocess As Boolean
    Public Property Reprocess As Boolean
        Get
            Return Me.m_Reprocess
        End Get
        Set(ByVal aa_Value As Boolean)
            Me.SetFieldValue(Me.m_Reprocess, aa_Value, "Reprocess", True)
        End Set
    End Property

    <DataField("processed")>
    <DataMember(Name:="Processed", EmitDefaultValue:=False)>
    Protected m_Processed As Boolean
    Public Property Processed As Boolean
        Get
            Return Me.m_Processed
        End Get
        Set(ByVal aa_Value As Boolean)
            Me.SetFieldValue(Me.m_Processed, aa_Value, "Processed", True)
        End Set
    End Property

    ''' <summary>
    ''' DateTime is a value type, so a row that was never processed holds DateTime.MinValue rather
    ''' than Nothing. That default is also the value that EmitDefaultValue:=False leaves out of
    ''' serialization.
    ''' </summary>
    <DataField("processed_date")>
    <DataMember(Name:="ProcessedDate", EmitDefaultValue:=False)>
    Protected m_ProcessedDate As DateTime
    Public Property ProcessedDate As DateTime
        Get
            Return Me.m_ProcessedDate
        End Get
        Set(ByVal aa_Value As DateTime)
            Me.SetFieldValue(Me.m_ProcessedDate, aa_Value, "ProcessedDate", True)
        End Set
    End Property

    ''' <summary>
    ''' The String.Empty initializer means a new instance never returns Nothing here.
    ''' DataContractSerializer does not run field initializers, so a payload that omits this member
    ''' deserializes as Nothing instead. An empty string is not the String default, so it is still
    ''' emitted.
    ''' </summary>
    <DataField("request_object")>
    <DataMember(Name:="RequestObject", EmitDefaultValue:=False)>
    Protected m_RequestObject As String = String.Empty
    Public Property RequestObject As String
        Get
            Return Me.m_RequestObject
        End Get
        Set(ByVal aa_Value As String)
            Me.SetFieldValue(Me.m_RequestObject, aa_Value, "RequestObject", True)
        End Set
    End Property

    <DataField("request_object_identifier")>
    <DataMember(Name:="RequestObjectIdentifier", EmitDefaultValue:=False)>
    Protected m_RequestObjectIdentifier As String = String.Empty
    Public Property RequestObjectIdentifier As String
        Get
            Return Me.m_RequestObjectIdentifier
        End Get
        Set(ByVal aa_Value As String)
            Me.SetFieldValue(Me.m_RequestObjectIdentifier, aa_Value, "RequestObjectIdentifier", True)
        End Set
    End Property

    <DataField("request_object_type")>
    <DataMember(Name:="RequestObjectType", EmitDefaultValue:=False)>
    Protected m_RequestObjectType As String = String.Empty
    Public Property RequestObjectType As String
        Get
            Return Me.m_RequestObjectType
        End Get
        Set(ByVal aa_Value As String)
            Me.SetFieldValue(Me.m_RequestObjectType, aa_Value, "RequestObjectType", True)
        End Set
    End Property

    <DataField("notes")>
    <DataMember(Name:="Notes", EmitDefaultValue:=False)>
    Protected m_Notes As String = String.Empty

    ''' <summary>
    ''' Notes has the same String.Empty start as the request fields. The "Notes" name passed to
    ''' SetFieldValue must match this property's name.
    ''' </summary>
    Public Property Notes As String
        Get
            Return Me.m_Notes
        End Get
        Set(ByVal aa_Value As String)
            Me.SetFieldValue(Me.m_Notes, aa_Value, "Notes", True)
        End Set
    End Property

    ''' <summary>
    ''' The parameterless form leaves every field at its starting value: Integers 0, Booleans False,
    ''' the date MinValue and the strings empty.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' This constructor sets the id through the property so that SetFieldValue also runs here.
    ''' </summary>
    Public Sub New(errorLogId As Integer)
        ' VB names are case-insensitive, so inside this constructor the bare name errorLogId means
        ' the parameter. The Me. qualifier is what makes the left side the property; without it
        ' the parameter would be assigned to itself.
        Me.ErrorLogId = errorLogId
    End Sub

End Class
End Namespace
