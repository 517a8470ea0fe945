' Carries a claims record as a data contract object: subline, bill method id and description,
' policy and claim numbers, company id, an amount and month-to-date and year-to-date totals.
' Getters return the protected fields directly, and setters write through the inherited
' SetFieldValue. Five string fields go through a cycle: OnSerializing clears blank ones so they
' are omitted, OnSerialized restores String.Empty after the write, and OnDeserialized fills in
' String.Empty for any that were not in the input.
Imports System.Runtime.Serialization

Namespace Objects.Accounting
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
     Public Class GLClaimsInfo
        Inherits InsObject

        ''' <summary>
        ''' EmitDefaultValue is False on every member. A CompanyId or Amount of 0, or a Nothing
        ''' string, never appears in the output and reads back as 0 or Nothing before the callbacks
        ''' run.
        ''' </summary>
        <DataMember(Name:="Subline", EmitDefaultValue:=False)> Protected m_Subline As String = String.Empty
        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> Protected m_BillMethodId As Integer
        ''' <summary>
        ''' BillMethodDscr and ClaimNumber start as Nothing on a new instance, while Subline,
        ''' Description and PolicyNumber start as String.Empty.
        ''' </summary>
        <DataMember(Name:="BillMethodDscr", EmitDefaultValue:=False)> Protected m_BillMethodDscr As String
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
        <DataMember(Name:="MonthToDateTotal", EmitDefaultValue:=False)> Protected m_MonthToDateTotal As Decimal
        <DataMember(Name:="YearToDateTotal", EmitDefaultValue:=False)> Protected m_YearToDateTotal As Decimal
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String = String.Empty
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Protected m_CompanyId As Integer
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> Protected m_ClaimNumber As String
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> Protected m_Amount As Decimal

        Public Property Subline() As String
            Get
                Return m_Subline
            End Get
            Set(value As String)
                SetFieldValue(m_Subline, value, "Subline", True)
            End Set
        End Property
        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillMethodId, value, "BillMethodId", True)
            End Set
        End Property
        Public Property BillMethodDscr() As String
            Get
                Return m_BillMethodDscr
            End Get
            Set(value As String)
                SetFieldValue(m_BillMethodDscr, value, "BillMethodDscr", True)
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property
        Public Property MonthToDateTotal() As Decimal
            Get
                Return m_MonthToDateTotal
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MonthToDateTotal, value, "MonthToDateTotal", True)
            End Set
        End Property
        Public Property YearToDateTotal() As Decimal
            Get
                Return m_YearToDateTotal
            End Get
            Set(value As Decimal)
                SetFieldValue(m_YearToDateTotal, value, "YearToDateTotal", True)
            End Set
        End Property
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property
        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Amount, value, "Amount", True)
            End Set
        End Property

        ''' <summary>
        ''' The five checks are independent of one another. Example: a PolicyNumber of "" and a
        ''' ClaimNumber of " " are both set to Nothing and left out. A new string field needs a line
        ''' here and in both methods below; otherwise a blank value is written as an empty member,
        ''' or an absent one stays Nothing after a read.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Subline) Then
                Me.m_Subline = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_BillMethodDscr) Then
                Me.m_BillMethodDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then
                Me.m_PolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ClaimNumber) Then
                Me.m_ClaimNumber = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores the same five fields after the write. A ClaimNumber that was Nothing before
        ''' serializing also comes out here as String.Empty, so serializing changes it even though
        ''' it was never set.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_Subline Is Nothing Then
                Me.m_Subline = String.Empty
            End If
            If Me.m_BillMethodDscr Is Nothing Then
                Me.m_BillMethodDscr = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
            If Me.m_PolicyNumber Is Nothing Then
                Me.m_PolicyNumber = String.Empty
            End If
            If Me.m_ClaimNumber Is Nothing Then
                Me.m_ClaimNumber = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' After a read, any of the five fields that were absent are set to String.Empty. Once this
        ''' runs, callers can compare them or take their Length without checking for Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_Subline Is Nothing Then
                Me.m_Subline = String.Empty
            End If
            If Me.m_BillMethodDscr Is Nothing Then
                Me.m_BillMethodDscr = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
            If Me.m_PolicyNumber Is Nothing Then
                Me.m_PolicyNumber = String.Empty
            End If
            If Me.m_ClaimNumber Is Nothing Then
                Me.m_ClaimNumber = String.Empty
            End If
        End Sub
    End Class

End Namespace
