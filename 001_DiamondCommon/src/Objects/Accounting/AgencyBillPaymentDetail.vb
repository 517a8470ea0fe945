' Holds one policy's identifiers, agency, insured name and billed, paid, balance and amount
' figures as a serializable data contract derived from InsObject. Fields pair a DataField name
' with a DataMember name, and properties read fields directly while writing through the inherited
' SetFieldValue. Serialization callbacks normalize the two strings, PolicyNumber and Insured.
' Blank values become Nothing before writing so they are omitted, and Nothing becomes String.Empty
' after writing and after reading.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.Accounting
    <Serializable(),
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyBillPaymentDetail
        Inherits InsObject

        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' This field is tagged with the DataField name current_policy but serializes as
        ''' PolicyNumber. The two names are independent, so changing one does not change the other.
        ''' </summary>
        <DataField("current_policy")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String = String.Empty

        <DataField("renewal_ver")>
        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)>
        Protected m_RenewalVersion As Integer

        <DataField("policyimage_num")>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Protected m_PolicyImageNum As Integer

        <DataField("agency_id")>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Protected m_AgencyId As Integer

        ''' <summary>
        ''' This field is tagged display_name but serialized as Insured. Objects built in code start
        ''' with String.Empty; deserialized ones rely on OnDeserializedMethod for that.
        ''' </summary>
        <DataField("display_name")>
        <DataMember(Name:="Insured", EmitDefaultValue:=False)>
        Protected m_Insured As String = String.Empty

        ''' <summary>
        ''' Billed, Paid, Balance and Amount are each stored independently. No property here derives
        ''' one from another, and a zero value is omitted on write and reads back as 0.
        ''' </summary>
        <DataField("billed")>
        <DataMember(Name:="Billed", EmitDefaultValue:=False)>
        Protected m_Billed As Decimal

        <DataField("paid")>
        <DataMember(Name:="Paid", EmitDefaultValue:=False)>
        Protected m_Paid As Decimal

        <DataField("balance")>
        <DataMember(Name:="Balance", EmitDefaultValue:=False)>
        Protected m_Balance As Decimal

        <DataField("amount")>
        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As Decimal

        Public Property PolicyId As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(Me.m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property RenewalVersion As Integer
            Get
                Return Me.m_RenewalVersion
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_RenewalVersion, value, "RenewalVersion", True)
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        Public Property AgencyId As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(Me.m_AgencyId, value, "AgencyId", True)
            End Set
        End Property

        Public Property Insured As String
            Get
                Return Me.m_Insured
            End Get
            Set(value As String)
                SetFieldValue(Me.m_Insured, value, "Insured", True)
            End Set
        End Property

        Public Property Billed As Decimal
            Get
                Return Me.m_Billed
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_Billed, value, "Billed", True)
            End Set
        End Property

        Public Property Paid As Decimal
            Get
                Return Me.m_Paid
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_Paid, value, "Paid", True)
            End Set
        End Property

        Public Property Balance As Decimal
            Get
                Return Me.m_Balance
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_Balance, value, "Balance", True)
            End Set
        End Property

        Public Property Amount As Decimal
            Get
                Return Me.m_Amount
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_Amount, value, "Amount", True)
            End Set
        End Property

#Region "Serialization events"
        ''' <summary>
        ''' Runs before writing. A PolicyNumber or Insured that is Nothing, empty or whitespace
        ''' becomes Nothing, and EmitDefaultValue False then leaves that member out. For example,
        ''' Insured = "" produces output with no Insured member.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_Insured) Then Me.m_Insured = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and restores String.Empty, so serializing an object never leaves its
        ''' properties returning Nothing. A whitespace-only value comes back as String.Empty rather
        ''' than its original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
            If Me.m_Insured Is Nothing Then Me.m_Insured = String.Empty
        End Sub

        ''' <summary>
        ''' Runs after reading. An omitted member leaves its field Nothing because initializers do
        ''' not run on deserialization. Resetting it to String.Empty gives the same state the sender
        ''' held after OnSerializedMethod.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
            If Me.m_Insured Is Nothing Then Me.m_Insured = String.Empty
        End Sub
#End Region
    End Class
End Namespace
