' Carries one receipt's ids (line of business, state, company, agency, user, name, address,
' cash-in source), its amount, check details and credit card details. Each property reads its
' protected field and writes through the inherited SetFieldValue, passing its own name. The three
' serialization callbacks run in sequence. Before writing, whitespace-only strings become Nothing
' so they are omitted. After writing, and after reading, Nothing strings become String.Empty, so
' these strings normally read as empty text outside serialization.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Policy.Agency

    ''' <summary>
    '''   Defines a receipt object for agency bookrolls.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), IdField>
    Public Class AgencyReceipt
        Inherits InsObject

#Region " Private Fields "

        ''' <summary>
        ''' Every DataMember here sets EmitDefaultValue False, so zero integers, a zero Amount, a
        ''' False Status and Nothing strings are left out of the payload. The receiver then gets the
        ''' type default for them, which is the same value.
        ''' </summary>
        <DataMember([Name]:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

        <DataMember([Name]:="AccountingagencyreceiptsId", EmitDefaultValue:=False)>
        Protected m_AccountingagencyreceiptsId As Integer

        <DataMember([Name]:="CompanystatelobId", EmitDefaultValue:=False)>
        Protected m_CompanystatelobId As Integer

        <DataMember([Name]:="BillingcashinsourceId", EmitDefaultValue:=False)>
        Protected m_BillingcashinsourceId As Integer

        ''' <summary>
        ''' False is never written, so a receiver cannot tell an explicit False from an absent
        ''' Status; both deserialize as False.
        ''' </summary>
        <DataMember([Name]:="Status", EmitDefaultValue:=False)>
        Protected m_Status As Boolean

        <DataMember([Name]:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        <DataMember([Name]:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        ''' <summary>
        ''' This id is a String, unlike the other ids, so it takes part in the whitespace-to-Nothing
        ''' handling of the serialization callbacks.
        ''' </summary>
        <DataMember([Name]:="CreditcardtypeId", EmitDefaultValue:=False)>
        Protected m_CreditcardtypeId As String

        ''' <summary>
        ''' Free text, not a date; no format is checked here.
        ''' </summary>
        <DataMember([Name]:="Creditcardexpdate", EmitDefaultValue:=False)>
        Protected m_Creditcardexpdate As String

        <DataMember([Name]:="UserId", EmitDefaultValue:=False)>
        Protected m_UserId As Integer

        <DataMember([Name]:="AgencyCode", EmitDefaultValue:=False)>
        Protected m_AgencyCode As String

        <DataMember([Name]:="CheckNum", EmitDefaultValue:=False)>
        Protected m_CheckNum As String

        <DataMember([Name]:="NameId", EmitDefaultValue:=False)>
        Protected m_NameId As Integer

        <DataMember([Name]:="AddressId", EmitDefaultValue:=False)>
        Protected m_AddressId As Integer

        ''' <summary>
        ''' Also plain text. Nothing here parses it, so whatever format the caller stores is
        ''' serialized unchanged, apart from whitespace-only values.
        ''' </summary>
        <DataMember([Name]:="CheckDate", EmitDefaultValue:=False)>
        Protected m_CheckDate As String

        <DataMember([Name]:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        ''' <summary>
        ''' One of the six string fields the callbacks normalize. The integer, decimal and Boolean
        ''' fields are never touched by them.
        ''' </summary>
        <DataMember([Name]:="CreditcardaccountNum", EmitDefaultValue:=False)>
        Protected m_CreditcardaccountNum As String

        <DataMember([Name]:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Leaves integers and Amount at zero, Status False and strings Nothing until they are
        ''' assigned or a deserialization callback runs.
        ''' </summary>
        Public Sub New()
            'default constructor
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Every property in this region follows the same pattern. The getter returns the field
        ''' unchanged, and the setter passes the field, the new value and the property name to
        ''' SetFieldValue. Keep the name string equal to the property name, as every existing
        ''' property does.
        ''' </summary>
        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_LobId, value, "LobId")
            End Set
        End Property

        Public Property AccountingagencyreceiptsId As Integer
            Get
                Return m_AccountingagencyreceiptsId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AccountingagencyreceiptsId, value, "AccountingagencyreceiptsId")
            End Set
        End Property

        Public Property CompanystatelobId As Integer
            Get
                Return m_CompanystatelobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CompanystatelobId, value, "CompanystatelobId")
            End Set
        End Property

        Public Property BillingcashinsourceId As Integer
            Get
                Return m_BillingcashinsourceId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_BillingcashinsourceId, value, "BillingcashinsourceId")
            End Set
        End Property

        Public Property Status As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Status, value, "Status")
            End Set
        End Property
        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_StateId, value, "StateId")
            End Set
        End Property

        ''' <summary>
        ''' No rounding or sign check is done here; a value of exactly zero is omitted when
        ''' serialized.
        ''' </summary>
        Public Property Amount As Decimal
            Get
                Return m_Amount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Amount, value, "Amount")
            End Set
        End Property

        Public Property CreditcardtypeId As String
            Get
                Return m_CreditcardtypeId
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CreditcardtypeId, value, "CreditcardtypeId")
            End Set
        End Property
        Public Property Creditcardexpdate As String
            Get
                Return m_Creditcardexpdate
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Creditcardexpdate, value, "Creditcardexpdate")
            End Set
        End Property
        Public Property UserId As Integer
            Get
                Return m_UserId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_UserId, value, "UserId")
            End Set
        End Property

        Public Property AgencyCode As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AgencyCode, value, "AgencyCode")
            End Set
        End Property

        Public Property CheckNum As String
            Get
                Return m_CheckNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CheckNum, value, "CheckNum")
            End Set
        End Property

        Public Property NameId As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_NameId, value, "NameId")
            End Set
        End Property

        Public Property AddressId As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AddressId, value, "AddressId")
            End Set
        End Property

        Public Property CheckDate As String
            Get
                Return m_CheckDate
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CheckDate, value, "CheckDate")
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        Public Property CreditcardaccountNum As String
            Get
                Return m_CreditcardaccountNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CreditcardaccountNum, value, "CreditcardaccountNum")
            End Set
        End Property

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AgencyId, value, "AgencyId")
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Runs just before the object is written. Turning blank text into Nothing lets
        ''' EmitDefaultValue drop it, so a CheckNum of "  " or "" produces no CheckNum element at
        ''' all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CreditcardtypeId) Then
                m_CreditcardtypeId = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Creditcardexpdate) Then
                m_Creditcardexpdate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then
                m_AgencyCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CheckNum) Then
                m_CheckNum = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CheckDate) Then
                m_CheckDate = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CreditcardaccountNum) Then
                m_CreditcardaccountNum = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back where the previous step left Nothing. The
        ''' original blank is not restored: a CheckNum of "   " reads as "" once the object has been
        ''' serialized, and a field that was Nothing beforehand also ends as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CreditcardtypeId Is Nothing Then
                m_CreditcardtypeId = String.Empty
            End If
            If m_Creditcardexpdate Is Nothing Then
                m_Creditcardexpdate = String.Empty
            End If
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If
            If m_CheckNum Is Nothing Then
                m_CheckNum = String.Empty
            End If
            If m_CheckDate Is Nothing Then
                m_CheckDate = String.Empty
            End If
            If m_CreditcardaccountNum Is Nothing Then
                m_CreditcardaccountNum = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Runs after reading. Members omitted from the payload are never assigned and stay
        ''' Nothing. Setting them to String.Empty gives a deserialized receipt the same empty-string
        ''' form as one that was just serialized.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CreditcardtypeId Is Nothing Then
                m_CreditcardtypeId = String.Empty
            End If
            If m_Creditcardexpdate Is Nothing Then
                m_Creditcardexpdate = String.Empty
            End If
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If
            If m_CheckNum Is Nothing Then
                m_CheckNum = String.Empty
            End If
            If m_CheckDate Is Nothing Then
                m_CheckDate = String.Empty
            End If
            If m_CreditcardaccountNum Is Nothing Then
                m_CreditcardaccountNum = String.Empty
            End If
        End Sub

    End Class
End Namespace
