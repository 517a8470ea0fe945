' Holds one adjustment record, with two type ids, a bill method id and description, an amount and
' month-to-date and year-to-date totals, as a data contract object. Each setter passes its backing
' field, the new value and the property name to the inherited SetFieldValue instead of assigning
' the field directly. Three serialization callbacks work as a pair around each write, plus one
' after each read. Together they drop blank description strings from the output while leaving
' String.Empty, not Nothing, in the live object.
Imports System.Runtime.Serialization

Namespace Objects.Accounting
    <Serializable(), _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class GLAdjustments
        Inherits InsObject

        ''' <summary>
        ''' Every member has EmitDefaultValue set to False, so a zero id or amount, or a Nothing
        ''' string, is left out of the output and reads back as the type's default. A receiver
        ''' therefore cannot tell an Amount of 0 from a missing Amount.
        ''' </summary>
        <DataMember(Name:="AgencyBillAdjustmentTypeId", EmitDefaultValue:=False)> Protected m_AgencyBillAdjustmentTypeId As Integer
        <DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)> Protected m_BillingChargesCreditsTypeId As Integer
        <DataMember(Name:="Amount", EmitDefaultValue:=False)> Protected m_Amount As Decimal
        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> Protected m_BillMethodId As Integer
        ''' <summary>
        ''' Unlike Description, this field has no initializer. On a new instance BillMethodDscr
        ''' returns Nothing until it is set or until a serialization callback replaces it with
        ''' String.Empty.
        ''' </summary>
        <DataMember(Name:="BillMethodDscr", EmitDefaultValue:=False)> Protected m_BillMethodDscr As String
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
        <DataMember(Name:="MonthToDateTotal", EmitDefaultValue:=False)> Protected m_MonthToDateTotal As Decimal
        <DataMember(Name:="YearToDateTotal", EmitDefaultValue:=False)> Protected m_YearToDateTotal As Decimal

        Public Property AgencyBillAdjustmentTypeId() As Integer
            Get
                Return m_AgencyBillAdjustmentTypeId
            End Get
            Set(value As Integer)
                ' Each setter hands SetFieldValue the field, the value and its own property name
                ' as a string. A copied setter whose name string is not changed would report the
                ' wrong name.
                SetFieldValue(m_AgencyBillAdjustmentTypeId, value, "AgencyBillAdjustmentTypeId", True)
            End Set
        End Property

        Public Property BillingChargesCreditsTypeId() As Integer
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingChargesCreditsTypeId, value, "BillingChargesCreditsTypeId", True)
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
        ''' <summary>
        ''' Runs just before the object is written. Empty or whitespace-only strings are set to
        ''' Nothing so that EmitDefaultValue drops them; for example, a Description of three spaces
        ''' is not written at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_BillMethodDscr) Then
                Me.m_BillMethodDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after the write and puts String.Empty back into any field nulled above so the
        ''' object can be used again. The whitespace is not restored, so the three-space Description
        ''' becomes an empty string.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_BillMethodDscr Is Nothing Then
                Me.m_BillMethodDscr = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Data contract deserialization does not run field initializers, so members missing from
        ''' the input arrive as Nothing. This replaces them with String.Empty, matching the state
        ''' the serializing pair leaves behind.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_BillMethodDscr Is Nothing Then
                Me.m_BillMethodDscr = String.Empty
            End If
            If Me.m_Description Is Nothing Then
                Me.m_Description = String.Empty
            End If
        End Sub

    End Class

End Namespace
