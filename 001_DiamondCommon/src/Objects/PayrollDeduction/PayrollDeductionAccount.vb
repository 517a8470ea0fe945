' Maps one payroll deduction account row, which links an employee number to policy, group,
' employer and employee ids, and carries it through DataContract serialization. Each field is
' bound to a column by DataField and to a wire name by DataMember. Each setter hands its change to
' the inherited SetFieldValue. Three hooks run around the framework's write and read: a blank
' employee number is left out of the output, and it is String.Empty in memory afterwards.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.PayrollDeduction
    '''<Summary>
    ''' Payroll Deduction Employee 
    '''</Summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     DataTable("Connection_Company", "PayrollDeductionAccount",
               "payrolldeductionaccount_id", "payrolldeductionaccount_id"),
     DataFieldMissing("added_date", "policy_id")>
    Public Class PayrollDeductionAccount
        Inherits InsObject

#Region " Data "

#Region " Fields "

        ''' <summary>
        ''' With EmitDefaultValue:=False, an Integer member equal to 0 is left out of the output,
        ''' and a reader that finds it missing keeps the field at 0, so 0 and absent mean the same
        ''' thing on the wire.
        ''' </summary>
        <DataField("payrolldeductionaccount_id"), DataMember(Name:="PayrollDeductionAccountId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionAccountId As Integer

        <DataField("payrolldeductionemployee_number"), DataMember(Name:="PayrollDeductionEmployeeNumber", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionEmployeeNumber As String

        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataField("payrolldeductiongroup_id"), DataMember(Name:="PayrollDeductionGroupId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionGroupId As Integer

        <DataField("payrolldeductionemployer_id"), DataMember(Name:="PayrollDeductionEmployerId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionEmployerId As Integer

        <DataField("payrolldeductionemployee_id"), DataMember(Name:="PayrollDeductionEmployeeId", EmitDefaultValue:=False)>
        Protected m_PayrollDeductionEmployeeId As Integer

#End Region

#Region " Properties "

        Public Property PayrollDeductionAccountId As Integer
            Get
                Return m_PayrollDeductionAccountId
            End Get
            Set(ByVal value As Integer)
                ' Each setter in this class passes the backing field, the new value, a name string
                ' equal to its property and DataMember name, and True to SetFieldValue.
                SetFieldValue(m_PayrollDeductionAccountId, value, "PayrollDeductionAccountId", True)
            End Set
        End Property

        Public Property PayrollDeductionEmployeeNumber As String
            Get
                Return m_PayrollDeductionEmployeeNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PayrollDeductionEmployeeNumber, value, "PayrollDeductionEmployeeNumber", True)
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property PayrollDeductionGroupId As Integer
            Get
                Return m_PayrollDeductionGroupId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionGroupId, value, "PayrollDeductionGroupId", True)
            End Set
        End Property
        Public Property PayrollDeductionEmployerId As Integer
            Get
                Return m_PayrollDeductionEmployerId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionEmployerId, value, "PayrollDeductionEmployerId", True)
            End Set
        End Property

        Public Property PayrollDeductionEmployeeId As Integer
            Get
                Return m_PayrollDeductionEmployeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PayrollDeductionEmployeeId, value, "PayrollDeductionEmployeeId", True)
            End Set
        End Property

#End Region

#Region " DataContract Serialization "

        ''' <summary>
        ''' Runs just before the serializer reads the fields. An employee number that is Nothing,
        ''' empty or whitespace-only becomes Nothing, so EmitDefaultValue:=False omits it; for
        ''' example "   " is dropped rather than written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PayrollDeductionEmployeeNumber) Then
                m_PayrollDeductionEmployeeNumber = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing set above into String.Empty, so a number that
        ''' was "   " before serializing is String.Empty afterwards, not the original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_PayrollDeductionEmployeeNumber Is Nothing Then
                m_PayrollDeductionEmployeeNumber = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A PayrollDeductionEmployeeNumber member absent from the input leaves the field
            ' Nothing; this restores String.Empty to match an object that was just serialized.
            If m_PayrollDeductionEmployeeNumber Is Nothing Then
                m_PayrollDeductionEmployeeNumber = String.Empty
            End If
        End Sub
#End Region
#End Region
    End Class
End Namespace
