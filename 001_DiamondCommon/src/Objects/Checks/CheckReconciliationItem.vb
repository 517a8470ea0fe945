' Carries the outcome of matching one check: its date, number and amount, the first five payee
' characters, a match flag and an error message. Each value is mapped to a data column and a
' serialized member, and setters go through the inherited SetFieldValue. Three serialization hooks
' keep the in-memory strings non-Nothing while letting blank values drop out of the wire format.
' Blanks become Nothing just before writing, so EmitDefaultValue omits them, and Nothing becomes
' String.Empty again after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Checks

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CheckReconciliationItem
        Inherits InsObject

        <Diamond.Common.Attributes.DataField("check_date")>
        <DataMember(Name:=" CheckDate", EmitDefaultValue:=False)>
        Protected m_CheckDate As InsDateTime

        ''' <summary>
        ''' The string fields start as String.Empty, which the hooks below treat as the in-memory
        ''' form of a blank value.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("payee_first_five_char", True)>
        <DataMember(Name:="PayeeFirstFiveChar", EmitDefaultValue:=False)>
        Protected m_PayeeFirstFiveChar As String = String.Empty

        ''' <summary>
        ''' False and 0 are the type defaults, so an unmatched item or a zero amount is left out of
        ''' the payload and reads back as that same default.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("check_match", True)>
        <DataMember(Name:="CheckMatch", EmitDefaultValue:=False)>
        Protected m_CheckMatch As Boolean

        <Diamond.Common.Attributes.DataField("error_message", True)>
        <DataMember(Name:="ErrorMessage", EmitDefaultValue:=False)>
        Protected m_ErrorMessage As String = String.Empty

        ''' <summary>
        ''' The wire names of this member and of the amount start lower case, and they are matched
        ''' exactly, so changing them changes the contract.
        ''' </summary>
        <Diamond.Common.Attributes.DataField("check_number", True)>
        <DataMember(Name:="checkNumber", EmitDefaultValue:=False)>
        Protected m_CheckNumber As String = String.Empty

        <Diamond.Common.Attributes.DataField("check_amount", True)>
        <DataMember(Name:="checkAmount", EmitDefaultValue:=False)>
        Protected m_CheckAmount As Decimal

        Public Property CheckDate As InsDateTime
            Get
                Return m_CheckDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_CheckDate, value, " CheckDate", True)
            End Set
        End Property

        Public Property PayeeFirstFiveChar As String
            Get
                Return m_PayeeFirstFiveChar
            End Get
            Set(value As String)
                SetFieldValue(m_PayeeFirstFiveChar, value, "PayeeFirstFiveChar", True)
            End Set
        End Property

        Public Property CheckMatch As Boolean
            Get
                Return m_CheckMatch
            End Get
            Set(value As Boolean)
                SetFieldValue(m_CheckMatch, value, "CheckMatch", True)
            End Set
        End Property

        Public Property ErrorMessage As String
            Get
                Return m_ErrorMessage
            End Get
            Set(value As String)
                SetFieldValue(m_ErrorMessage, value, "ErrorMessage", True)
            End Set
        End Property

        Public Property CheckNumber As String
            Get
                Return m_CheckNumber
            End Get
            Set(value As String)
                SetFieldValue(m_CheckNumber, value, "CheckNumber", True)
            End Set
        End Property

        Public Property CheckAmount As Decimal
            Get
                Return m_CheckAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CheckAmount, value, "CheckAmount", True)
            End Set
        End Property


        ''' <summary>
        ''' Whitespace counts as blank. A check number of three spaces is set to Nothing here and
        ''' omitted from the output, then set to String.Empty by OnSerializedMethod, so the object
        ''' no longer holds the spaces after being written.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PayeeFirstFiveChar) Then m_PayeeFirstFiveChar = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorMessage) Then m_ErrorMessage = Nothing
            If String.IsNullOrWhiteSpace(m_CheckNumber) Then m_CheckNumber = Nothing

            ' The date gets the same treatment through its own IsEmpty and SetToNothing methods,
            ' and the two later hooks reverse it with IsNothing and SetToEmpty.
            If m_CheckDate.IsEmpty() Then m_CheckDate.SetToNothing()
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_PayeeFirstFiveChar Is Nothing Then m_PayeeFirstFiveChar = String.Empty
            If m_ErrorMessage Is Nothing Then m_ErrorMessage = String.Empty
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty

            If m_CheckDate.IsNothing() Then m_CheckDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members missing from the payload arrive as Nothing, because field initializers do not
        ''' run on this path, so this restores the String.Empty values a newly constructed object
        ''' starts with.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_PayeeFirstFiveChar Is Nothing Then m_PayeeFirstFiveChar = String.Empty
            If m_ErrorMessage Is Nothing Then m_ErrorMessage = String.Empty
            If m_CheckNumber Is Nothing Then m_CheckNumber = String.Empty

            If m_CheckDate.IsNothing() Then m_CheckDate.SetToEmpty()
        End Sub
    End Class

End Namespace
