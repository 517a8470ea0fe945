' Holds one stored row of billing figures captured for a print process: the policy, and the
' outstanding amount and balance at insert time. Each field has a DataField column name for the
' InsTableObject base and a DataMember name for data-contract serialization, and every setter
' routes through SetFieldValue rather than assigning directly.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.ErrorHandling
Imports System.Xml.Serialization
Imports Diamond.Common.Objects.Policy
Namespace Objects.Billing
    ''' <summary>
    ''' Contains the current outstanding amount and balance at the time that the printprocess row is inserted
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.contracts.example/common/objects/1.0"), _
    DataTable("Connection_Company", "PrintProcessBillingInformation", "", New String() {"printprocess_id"})> _
Public Class PrintProcessBillingInformation
        Inherits InsTableObject
        ''' <summary>
        ''' EmitDefaultValue False leaves a zero value out of the serialized output, so a policy id
        ''' of 0 is not written and reads back as the field's default of 0. This field is Protected,
        ''' unlike the others, so derived classes can reach it directly.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataField("current_outstanding_amount"), DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> Private m_CurrentOutstandingAmount As Decimal
        ''' <summary>
        ''' The same applies to the decimal fields: a Balance of 0D is omitted, so in serialized
        ''' form zero and absent look the same.
        ''' </summary>
        <DataField("balance"), DataMember(Name:="Balance", EmitDefaultValue:=False)> Private m_Balance As Decimal
        <DataField("printprocess_id"), DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)> Private m_PrintProcessId As Integer

        Public Sub New()
        End Sub

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property CurrentOutstandingAmount() As Decimal
            Get
                Return m_CurrentOutstandingAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_CurrentOutstandingAmount, value, "CurrentOutstandingAmount", True)
            End Set
        End Property

        Public Property Balance() As Decimal
            Get
                Return m_Balance
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Balance, value, "Balance", True)
            End Set
        End Property

        Public Property PrintProcessId() As Integer
            Get
                Return m_PrintProcessId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_PrintProcessId, value, "PrintProcessId", True)
            End Set
        End Property

    End Class
End Namespace
