' Holds the beginning, ending and current balances and a statement date of an agency activity
' summary as a serializable data contract derived from InsObject. Each protected field carries the
' DataMember name used when serialized. Each public property returns its field directly and routes
' writes through the inherited SetFieldValue with the property name and True. Unlike
' AgencyBillActivity and AgencyBillPaymentDetail, it defines no serialization callbacks.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Accounting
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="AgencyActivitySummaryItem")>
    Public Class AgencyActivitySummaryItem
        Inherits InsObject

        ''' <summary>
        ''' EmitDefaultValue False leaves a zero balance out of the output. On reading, the missing
        ''' member leaves the Decimal at its default of 0, so the value still round-trips.
        ''' </summary>
        <DataField("beginning_balance")>
        <DataMember(Name:="BeginningBalance", EmitDefaultValue:=False)>
        Protected m_BeginningBalance As Decimal

        <DataField("ending_balance")>
        <DataMember(Name:="EndingBalance", EmitDefaultValue:=False)>
        Protected m_EndingBalance As Decimal

        ''' <summary>
        ''' This is the only field here without a DataField attribute, yet it is still serialized as
        ''' CurrentBalance.
        ''' </summary>
        <DataMember(Name:="CurrentBalance", EmitDefaultValue:=False)>
        Protected m_CurrentBalance As Decimal

        <DataField("statement_date")>
        <DataMember(Name:="StatementDate", EmitDefaultValue:=False)>
        Protected m_StatementDate As InsDateTime

        Public Property BeginningBalance As Decimal
            Get
                Return Me.m_BeginningBalance
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_BeginningBalance, value, "BeginningBalance", True)
            End Set
        End Property

        Public Property EndingBalance As Decimal
            Get
                Return Me.m_EndingBalance
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_EndingBalance, value, "EndingBalance", True)
            End Set
        End Property

        Public Property CurrentBalance As Decimal
            Get
                Return Me.m_CurrentBalance
            End Get
            Set(value As Decimal)
                SetFieldValue(Me.m_CurrentBalance, value, "CurrentBalance", True)
            End Set
        End Property

        Public Property StatementDate As InsDateTime
            Get
                Return Me.m_StatementDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Me.m_StatementDate, value, "StatementDate", True)
            End Set
        End Property
    End Class
End Namespace
