' Holds one row of the agency pay queue as a serializable data object. Each Protected field maps
' to a column of AccountingAgencyPayQueue and to a contract member. The public properties read
' fields directly and write through the inherited SetFieldValue. IsNew is derived only from the
' queue id. Three serialization callbacks move the two strings and the check date to Nothing
' before a write and back to their empty state after the write and after a read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Accounting

    ''' <summary>
    ''' Represents a queue record for payments to agencies
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    <DataTable("connection_company", "AccountingAgencyPayQueue", "accountingagencypayqueue_id", "accountingagencypayqueue_id")>
    <DataSelect("connection_company", "assp_AccountingAgencyPayQueue_Load", 1)>
    <DataFieldMissing("added_date")>
    Public Class AgencyPayQueue
        Inherits InsTableObject

#Region " Declarations "

        ''' <summary>
        ''' IsNew tests this id; it stays 0 until something assigns it, such as a load or an
        ''' explicit set.
        ''' </summary>
        <DataField("accountingagencypayqueue_id"), DataMember(Name:="AccountingAgencyPayQueueId", EmitDefaultValue:=False)> _
        Protected m_AccountingAgencyPayQueueId As Integer
        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer
        <DataField("state_id"), DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Integer
        <DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)> _
        Protected m_LobId As Integer
        <DataField("companystatelob_id"), DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Protected m_CompanyStateLobId As Integer
        <DataField("agencypaymenttype_id"), DataMember(Name:="AgencyPaymentTypeId", EmitDefaultValue:=False)> _
        Protected m_AgencyPaymentTypeId As Integer
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Protected m_UsersId As Integer
        ''' <summary>
        ''' Kept as text with an empty default, so a check number with leading zeros or letters is
        ''' held exactly as given. A blank or whitespace-only number is left out of the serialized
        ''' form and comes back as String.Empty.
        ''' </summary>
        <DataField("check_num"), DataMember(Name:="CheckNumber", EmitDefaultValue:=False)> _
        Protected m_CheckNumber As String = String.Empty
        <DataField("check_date"), DataMember(Name:="CheckDate", EmitDefaultValue:=False)> _
        Protected m_CheckDate As InsDateTime
        <DataField("agency_code"), DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> _
        Protected m_AgencyCode As String = String.Empty
        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer
        ''' <summary>
        ''' A 0 Amount is dropped from the serialized form by EmitDefaultValue:=False and reads back
        ''' as 0 on the receiving side.
        ''' </summary>
        <DataField("amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)> _
        Protected m_Amount As Decimal
        ''' <summary>
        ''' A False Status is omitted from the serialized form and reads back as the Boolean default
        ''' False, so the round trip keeps its value. The same holds for SendChecksToProcess.
        ''' </summary>
        <DataField("status"), DataMember(Name:="Status", EmitDefaultValue:=False)> _
        Protected m_Status As Boolean
        ''' <summary>
        ''' The column word order, sendtochecksprocess, differs from the member and property name
        ''' SendChecksToProcess. Search by both names when tracing this value.
        ''' </summary>
        <DataField("sendtochecksprocess"), DataMember(Name:="SendChecksToProcess", EmitDefaultValue:=False)> _
        Protected m_SendChecksToProcess As Boolean

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Overrides the base test so that newness depends only on the id, read through the
        ''' property. For example, a fresh object with id 0 gives True, while one with id 42 gives
        ''' False. A negative id also counts as not new.
        ''' </summary>
        Public Overrides ReadOnly Property IsNew() As Boolean
            Get
                Return AccountingAgencyPayQueueId = 0
            End Get
        End Property
        ''' <summary>
        ''' Every setter here hands the field, the value, the property's own name and True to
        ''' SetFieldValue. Keep the name string matching the property when renaming.
        ''' </summary>
        Public Property AccountingAgencyPayQueueId() As Integer
            Get
                Return m_AccountingAgencyPayQueueId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AccountingAgencyPayQueueId, value, "AccountingAgencyPayQueueId", True)
            End Set
        End Property
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property
        Public Property AgencyPaymentTypeId() As Integer
            Get
                Return m_AgencyPaymentTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyPaymentTypeId, value, "AgencyPaymentTypeId", True)
            End Set
        End Property
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property
        Public Property CheckNumber() As String
            Get
                Return m_CheckNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CheckNumber, value, "CheckNumber", True)
            End Set
        End Property
        Public Property CheckDate() As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_CheckDate, value, "CheckDate", True)
            End Set
        End Property
        Public Property AgencyCode() As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AgencyCode, value, "AgencyCode", True)
            End Set
        End Property
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId", True)
            End Set
        End Property
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property
        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Status, value, "Status", True)
            End Set
        End Property
        Public Property SendChecksToProcess() As Boolean
            Get
                Return m_SendChecksToProcess
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SendChecksToProcess, value, "SendChecksToProcess", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Runs before a write. Blank or whitespace-only check number and agency code become
        ''' Nothing, and an empty check date is switched with SetToNothing, so
        ''' EmitDefaultValue:=False drops them from the output.
        ''' </summary>
        <OnSerializing> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CheckNumber) = True Then m_CheckNumber = Nothing
            If String.IsNullOrWhiteSpace(m_AgencyCode) = True Then m_AgencyCode = Nothing
            ' A check date reported by IsEmpty is switched to its Nothing state only for the
            ' length of the write.
            If m_CheckDate.IsEmpty Then m_CheckDate.SetToNothing()
        End Sub
        ''' <summary>
        ''' Undoes OnSerializingMethod on the sender's object once the write is done. Without it the
        ''' object would keep Nothing in these fields, and whitespace-only codes would now read as
        ''' String.Empty.
        ''' </summary>
        <OnSerialized> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
        End Sub
        ''' <summary>
        ''' Runs after a read. Members left out of the stream arrive as Nothing because the field
        ''' initializers do not run, so both strings and the date are reset to their empty state
        ''' here.
        ''' </summary>
        <OnDeserialized> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty
            If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
            If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
        End Sub

    End Class

End Namespace
