' Carries a split of transaction entries across WCF: a collection of Transaction objects plus
' decimal Amount, SplitTotal and Difference values and a SaveAttempt marker. No field has a
' DataField attribute and the class has no DataTable attribute, so nothing here is mapped to a
' column. The Transactions collection is created on first read. It is also registered as a named
' child through the overridden Children property, which is built once and cached.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Claims

Namespace Objects.Claims.Transaction
    <Serializable()>
    <DataContract(Name:="ClaimTransactionSplitScreenData", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(Transaction))>
Partial Public Class TransactionSplitScreenData
        Inherits InsObject
#Region " Data Members "
		<DataMember(Name:="Amount", EmitDefaultValue:=False)> Protected m_Amount As Decimal
		<DataMember(Name:="SplitTotal", EmitDefaultValue:=False)> Protected m_SplitTotal As Decimal
        ''' <summary>
        ''' Nothing in this class derives Difference from Amount and SplitTotal; it holds whatever
        ''' was last set or deserialized.
        ''' </summary>
        <DataMember(Name:="Difference", EmitDefaultValue:=False)> Protected m_Difference As Decimal
		<DataMember(Name:="Attempt", EmitDefaultValue:=False)> Protected m_Attempt As SaveAttempt
#End Region
#Region " Public Properties "
        ''' <summary>
        ''' With EmitDefaultValue False, a collection that is still Nothing is left out of the
        ''' message, but a created empty collection is written.
        ''' </summary>
        <DataMember(Name:="Transactions", EmitDefaultValue:=False)>
        Protected m_Transactions As InsCollection(Of Transaction)
        ''' Transactions
        Public Property Transactions() As InsCollection(Of Transaction)
            Get
                ' Because of lazy creation the getter never returns Nothing and callers can add
                ' items without a null check; even a read-only access therefore makes an empty
                ' collection appear in later serialization.
                If m_Transactions Is Nothing Then m_Transactions = New InsCollection(Of Transaction)()
                Return m_Transactions
            End Get
            Set
                ' Unlike the scalar setters in this class, this passes False as the last
                ' SetFieldValue argument.
                SetFieldValue(m_Transactions, Value, "Transactions", False)
            End Set
        End Property

		''' Amount
		Public Property Amount() As Decimal
			Get
				Return m_Amount
			End Get
			Set
                SetFieldValue(m_Amount, Value, "Amount", True)
			End Set
		End Property

        '''  SplitTotal
        Public Property SplitTotal() As Decimal
            Get
                Return m_SplitTotal
            End Get
            Set
                SetFieldValue(m_SplitTotal, Value, "SplitTotal", True)
            End Set
        End Property

        '''  Difference
        Public Property Difference() As Decimal
            Get
                Return m_Difference
            End Get
            Set
                SetFieldValue(m_Difference, Value, "Difference", True)
            End Set
        End Property

		''' Attempt
		Public Property Attempt() As SaveAttempt
			Get
				Return m_Attempt
			End Get
			Set
                SetFieldValue(m_Attempt, Value, "Attempt", True)
			End Set
		End Property

#End Region
#Region " Children "
        ''' <summary>
        ''' NonSerialized keeps the cached child list out of binary serialization, and it has no
        ''' DataMember, so after deserialization it is Nothing and is rebuilt on the next Children
        ''' read.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of TransactionSplitScreenData)

        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' The base class's Children are wrapped first. The Transactions entry is then
                    ' added with lambdas that read and replace the collection through the
                    ' property, so its lazy creation and SetFieldValue call are used rather than
                    ' the raw field.
                    m_Children = New Children(Of TransactionSplitScreenData)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of Transaction))("Transactions", Function(x) x.Transactions, Sub(x, y) x.Transactions = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region
#Region " Custom Serialization "
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Do custom conversions prior to WCF Serialization
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Do custom conversions after WCF serialization
        End Sub


        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Do custom conversions after WCF deserialization
        End Sub
#End Region
    End Class

End Namespace
