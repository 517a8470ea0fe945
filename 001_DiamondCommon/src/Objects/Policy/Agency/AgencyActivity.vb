' Holds one agency activity record, with its amounts, ids, dates and user details, as a
' data-contract object derived from InsObject. Each property returns its protected field directly.
' Each setter passes the field by reference, the new value, the property name and True to an
' inherited helper rather than assigning the field itself. Three serialization callbacks handle
' the string fields. Before writing, they turn blank strings into Nothing so that
' EmitDefaultValue:=False leaves them out. After writing and after reading, they turn Nothing back
' into String.Empty, so callers get empty strings, not Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    ''' <summary>
    ''' Because the class is both Serializable and a DataContract, the OnSerializing, OnSerialized
    ''' and OnDeserialized methods below run for the binary formatter as well as for
    ''' DataContractSerializer.
    ''' </summary>
    <Serializable()>
    <IdField()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyActivity
        Inherits InsObject

#Region " variables "

        ''' <summary>
        ''' EmitDefaultValue:=False on every member means an Integer or Decimal holding 0, or a
        ''' string holding Nothing, is not written at all. A reader then gets the type default, so a
        ''' zero id or amount cannot be told apart from a missing one.
        ''' </summary>
        <DataMember(Name:="Reference", EmitDefaultValue:=False)> Protected m_Reference As String
        <DataMember(Name:="BillmethodId", EmitDefaultValue:=False)> Protected m_BillmethodId As Integer
        <DataMember(Name:="AmountPaid", EmitDefaultValue:=False)> Protected m_AmountPaid As Decimal
        <DataMember(Name:="CompanystatelobId", EmitDefaultValue:=False)> Protected m_CompanystatelobId As Integer
        ''' <summary>
        ''' ClearDate and AccountingDate are plain strings. Nothing here parses or checks their
        ''' format, so whatever text is set is what gets serialized.
        ''' </summary>
        <DataMember(Name:="ClearDate", EmitDefaultValue:=False)> Protected m_ClearDate As String
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String
        <DataMember(Name:="AgencyactivityId", EmitDefaultValue:=False)> Protected m_AgencyactivityId As Integer
        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)> Protected m_AccountingDate As String
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
        <DataMember(Name:="AgencyactivitytypeId", EmitDefaultValue:=False)> Protected m_AgencyactivitytypeId As Integer
        <DataMember(Name:="AmountDue", EmitDefaultValue:=False)> Protected m_AmountDue As Decimal
        <DataMember(Name:="Balance", EmitDefaultValue:=False)> Protected m_Balance As Decimal
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Protected m_UsersId As Integer
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)> Protected m_LoginName As String
        ''' <summary>
        ''' Cleared is a string, not a Boolean, so any text is accepted. Like the other strings, a
        ''' blank or whitespace-only value is sent as absent.
        ''' </summary>
        <DataMember(Name:="Cleared", EmitDefaultValue:=False)> Protected m_Cleared As String
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> Protected m_Amount As Decimal
        ''' <summary>
        ''' The serialized name AgencyCommission_ID differs from both the field and the property
        ''' name. Renaming the field leaves the wire format unchanged, but editing Name changes what
        ''' readers must expect.
        ''' </summary>
        <DataMember(Name:="AgencyCommission_ID", EmitDefaultValue:=False)> Protected m_AgencyCommissionID As Integer
        <DataMember(Name:="Rate", EmitDefaultValue:=False)> Protected m_Rate As Decimal
        <DataMember(Name:="Commission", EmitDefaultValue:=False)> Protected m_Commission As Decimal
        ''' <summary>
        ''' Unlike the fields above, this field and the next two also carry DataField attributes
        ''' naming the columns client_id, billingaccount_id and agency_of_record_id.
        ''' </summary>
        <DataField("client_id"),
         DataMember(Name:="ClientId", EmitDefaultValue:=False)> Protected m_ClientId As Integer
        <DataField("billingaccount_id"),
         DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Protected m_BillingAccountId As Integer
        <DataField("agency_of_record_id"),
         DataMember(Name:="AgencyOfRecordId", EmitDefaultValue:=False)> Protected m_AgencyOfRecordId As Integer
#End Region


        Public Property Reference As String
            Get
                Return m_Reference
            End Get
            Set(ByVal Value As String)
                ' Every setter in this class except AgencyOfRecordId routes through SetFieldValue
                ' with the last argument True. A new property should copy this pattern rather than
                ' assign the field directly.
                SetFieldValue(Of String)(m_Reference, Value, "Reference", True)
            End Set
        End Property

        Public Property BillmethodId As Integer
            Get
                Return m_BillmethodId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_BillmethodId, Value, "BillmethodId", True)
            End Set
        End Property

        Public Property AmountPaid As Decimal
            Get
                Return m_AmountPaid
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_AmountPaid, Value, "AmountPaid", True)
            End Set
        End Property

        Public Property CompanystatelobId As Integer
            Get
                Return m_CompanystatelobId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_CompanystatelobId, Value, "CompanystatelobId", True)
            End Set
        End Property

        Public Property ClearDate As String
            Get
                Return m_ClearDate
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_ClearDate, Value, "ClearDate", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property

        Public Property AgencyactivityId As Integer
            Get
                Return m_AgencyactivityId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_AgencyactivityId, Value, "AgencyactivityId", True)
            End Set
        End Property

        Public Property AccountingDate As String
            Get
                Return m_AccountingDate
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_AccountingDate, Value, "AccountingDate", True)
            End Set
        End Property

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_AgencyId, Value, "AgencyId", True)
            End Set
        End Property

        Public Property AgencyactivitytypeId As Integer
            Get
                Return m_AgencyactivitytypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_AgencyactivitytypeId, Value, "AgencyactivitytypeId", True)
            End Set
        End Property

        Public Property AmountDue As Decimal
            Get
                Return m_AmountDue
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_AmountDue, Value, "AmountDue", True)
            End Set
        End Property

        Public Property Balance As Decimal
            Get
                Return m_Balance
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_Balance, Value, "Balance", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

        Public Property LoginName As String
            Get
                Return m_LoginName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_LoginName, Value, "LoginName", True)
            End Set
        End Property

        Public Property Cleared As String
            Get
                Return m_Cleared
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Cleared, Value, "Cleared", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_Amount, Value, "Amount", True)
            End Set
        End Property

        Public Property AgencyCommissionID As Integer
            Get
                Return m_AgencyCommissionID
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_AgencyCommissionID, Value, "AgencyCommissionID", True)
            End Set
        End Property

        Public Property Rate As Decimal
            Get
                Return m_Rate
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_Rate, Value, "Rate", True)
            End Set
        End Property

        Public Property Commission As Decimal
            Get
                Return m_Commission
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_Commission, Value, "Commission", True)
            End Set
        End Property

        Public Property ClientId As Integer
            Get
                Return m_ClientId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClientId, Value, "ClientId", True)
            End Set
        End Property

        Public Property BillingAccountId As Integer
            Get
                Return m_BillingAccountId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_BillingAccountId, Value, "BillingAccountId", True)
            End Set
        End Property

        Public Property AgencyOfRecordId As Integer
            Get
                Return m_AgencyOfRecordId
            End Get
            Set(ByVal Value As Integer)
                ' This setter alone calls SetFieldValue2 instead of SetFieldValue, with the same
                ' argument shape. Any behaviour that differs between the two helpers applies to
                ' AgencyOfRecordId only.
                SetFieldValue2(Of Integer)(m_AgencyOfRecordId, Value, "AgencyOfRecordId", True)
            End Set
        End Property

#Region " Serialization "

        ''' <summary>
        ''' Runs just before the object is written. Each string that is Nothing, empty or only
        ''' whitespace is set to Nothing, so EmitDefaultValue:=False omits it. For example, a
        ''' Description of three spaces is dropped from the output instead of being sent. A new
        ''' string field must be added here and to both methods below, or it will not get the same
        ''' treatment.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Reference) Then m_Reference = Nothing
            If String.IsNullOrWhiteSpace(m_ClearDate) Then m_ClearDate = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_AccountingDate) Then m_AccountingDate = Nothing
            If String.IsNullOrWhiteSpace(m_LoginName) Then m_LoginName = Nothing
            If String.IsNullOrWhiteSpace(m_Cleared) Then m_Cleared = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns any Nothing back into String.Empty, so the live object does
        ''' not keep the nulls set above. Whitespace-only text is not restored: after serialization,
        ''' a Reference of "  " reads as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Reference Is Nothing Then m_Reference = String.Empty
            If m_ClearDate Is Nothing Then m_ClearDate = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_AccountingDate Is Nothing Then m_AccountingDate = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_Cleared Is Nothing Then m_Cleared = String.Empty
        End Sub

        ''' <summary>
        ''' Members left out by the writer arrive as Nothing. This turns them into String.Empty, so
        ''' code reading a deserialized AgencyActivity can use the six string properties without a
        ''' null check.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Reference Is Nothing Then m_Reference = String.Empty
            If m_ClearDate Is Nothing Then m_ClearDate = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_AccountingDate Is Nothing Then m_AccountingDate = String.Empty
            If m_LoginName Is Nothing Then m_LoginName = String.Empty
            If m_Cleared Is Nothing Then m_Cleared = String.Empty
        End Sub
#End Region

    End Class
End Namespace
