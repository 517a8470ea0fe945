' Carries a set of reserve flags and a minimum reserve amount for a claim, serialized under the
' contract name ClaimReserveAnticipation rather than the class name. Each property reads its
' private field and writes through the inherited SetFieldValue with its own name. These fields
' have no DataField mapping and there are no serialization callbacks, so the data-contract
' attributes alone govern how they travel.
Imports System.Runtime.Serialization

Namespace Objects.Claims
    <Serializable()>
    <DataContract(Name:="ClaimReserveAnticipation", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ReserveAnticipation
        Inherits InsObject

        ''' <summary>
        ''' All flags start False and the minimum amount starts at 0.
        ''' </summary>
        Sub New()
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue False, a False flag is not written and an absent element reads
        ''' back False. As a result, each Boolean here travels only when it is True.
        ''' </summary>
        <DataMember(Name:="Indemnity", EmitDefaultValue:=False)>
        Private m_Indemnity As Boolean
        Public Property Indemnity As Boolean
            Get
                Return m_Indemnity
            End Get
            Set(value As Boolean)
                ' Like every setter in this class, it passes the property name and True to
                ' SetFieldValue instead of assigning the field.
                SetFieldValue(m_Indemnity, value, "Indemnity", True)
            End Set
        End Property

        <DataMember(Name:="Expense", EmitDefaultValue:=False)>
        Private m_Expense As Boolean
        Public Property Expense As Boolean
            Get
                Return m_Expense
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Expense, value, "Expense", True)
            End Set
        End Property

        <DataMember(Name:="ExpenseRecovery", EmitDefaultValue:=False)>
        Private m_ExpenseRecovery As Boolean
        Public Property ExpenseRecovery As Boolean
            Get
                Return m_ExpenseRecovery
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExpenseRecovery, value, "ExpenseRecovery", True)
            End Set
        End Property

        <DataMember(Name:="Salvage", EmitDefaultValue:=False)>
        Private m_Salvage As Boolean
        Public Property Salvage As Boolean
            Get
                Return m_Salvage
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Salvage, value, "Salvage", True)
            End Set
        End Property

        <DataMember(Name:="Subro", EmitDefaultValue:=False)>
        Private m_Subro As Boolean
        Public Property Subro As Boolean
            Get
                Return m_Subro
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Subro, value, "Subro", True)
            End Set
        End Property

        <DataMember(Name:="OtherRecovery", EmitDefaultValue:=False)>
        Private m_OtherRecovery As Boolean
        Public Property OtherRecovery As Boolean
            Get
                Return m_OtherRecovery
            End Get
            Set(value As Boolean)
                SetFieldValue(m_OtherRecovery, value, "OtherRecovery", True)
            End Set
        End Property

        <DataMember(Name:="Alae", EmitDefaultValue:=False)>
        Private m_Alae As Boolean
        Public Property Alae As Boolean
            Get
                Return m_Alae
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Alae, value, "Alae", True)
            End Set
        End Property

        ''' <summary>
        ''' Double is binary floating point, so an amount such as 0.1 is stored approximately,
        ''' unlike the Decimal amounts in ClaimInitialReserve. A value of 0 is omitted when written
        ''' and reads back as 0.
        ''' </summary>
        <DataMember(Name:="MinimumReserveAmount", EmitDefaultValue:=False)>
        Private m_MinimumReserveAmount As Double
        Public Property MinimumReserveAmount As Double
            Get
                Return m_MinimumReserveAmount
            End Get
            Set(value As Double)
                SetFieldValue(m_MinimumReserveAmount, value, "MinimumReserveAmount", True)
            End Set
        End Property

    End Class
End Namespace
