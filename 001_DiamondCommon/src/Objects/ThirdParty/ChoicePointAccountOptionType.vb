' Represents one option setting on a ChoicePoint account, pairing an account id and an option type
' id with a string value whose meaning depends on a data type id. DataTypeId has no setter. Create
' fills it by reading the DataTypeAttribute declared on the matching AccountOptionType enum member
' and then seeds a default Value for that type. IsEnabled and HasDefaultValue interpret Value
' against the data type. The serialization callbacks keep a blank value off the wire and
' String.Empty in memory.
Imports System.Runtime.Serialization
Imports System.Reflection
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.ThirdParty
Imports Diamond.Common.Enums.ThirdParty.ChoicePoint

Namespace Objects.ThirdParty

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "ChoicePointAccountChoicePointAccountOptionTypeLink", "", "choicepointaccount_id", "choicepointaccountoptiontype_id")> _
    <DataFieldMissing("added_date")> _
    Public Class ChoicePointAccountOptionType
        Inherits InsTableObject

        <DataField("choicepointaccount_id")> _
        <DataMember(Name:="ChoicePointAccountId", EmitDefaultValue:=False)> _
        Protected m_ChoicePointAccountId As Int32

        <DataField("choicepointaccountoptiontype_id")> _
        <DataMember(Name:="ChoicePointAccountOptionTypeId", EmitDefaultValue:=False)> _
        Protected m_ChoicePointAccountOptionTypeId As Int32

        <DataField("datatype_id", True)> _
        <DataMember(Name:="DataTypeId", EmitDefaultValue:=False)> _
        Protected m_DataTypeId As Int32

        <DataField("thirdpartytype_id", True)> _
        <DataMember(Name:="ProductTypeId", EmitDefaultValue:=False)> _
        Protected m_ProductTypeId As Int32

        <DataField("value")> _
        <DataMember(Name:="Value", EmitDefaultValue:=False)> _
        Protected m_Value As String

        Public Property ChoicePointAccountId As Int32
            Get
                Return m_ChoicePointAccountId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_ChoicePointAccountId, value, "ChoicePointAccountId")
            End Set
        End Property

        Public Property ChoicePointAccountOptionTypeId As Int32
            Get
                Return m_ChoicePointAccountOptionTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_ChoicePointAccountOptionTypeId, value, "ChoicePointAccountOptionTypeId")
            End Set
        End Property

        ''' <summary>
        ''' Has no setter. Create writes the field directly, and an instance made with New alone
        ''' reports 0.
        ''' </summary>
        Public ReadOnly Property DataTypeId As Int32
            Get
                Return m_DataTypeId
            End Get
        End Property

        ''' <summary>
        ''' True only when the data type is DataType.Boolean and Value is exactly "1"; "0", "true"
        ''' or an empty value all give False. AndAlso evaluates the length test first, so
        ''' ToLowerInvariant is reached only for a non-empty Value.
        ''' </summary>
        Public ReadOnly Property IsEnabled() As Boolean
            Get
                If (Value.SafeLength() > 0) AndAlso DataTypeId = Diamond.Common.Enums.DataType.Boolean Then
                    Select Case Value.ToLowerInvariant()
                        Case "1"
                            Return True
                        Case Else
                            Return False
                    End Select
                Else
                    Return False
                End If
            End Get
        End Property

        ''' <summary>
        ''' Data type 11 defers to IsEnabled and is True whenever IsEnabled is False. Every other
        ''' data type counts as default only when Value has length zero, such as the String.Empty
        ''' that Create seeds for VariableLengthCharacter.
        ''' </summary>
        Public ReadOnly Property HasDefaultValue() As Boolean
            Get
                Select Case DataTypeId
                    Case 11
                        Return Not IsEnabled
                    Case Else
                        Return (Value.SafeLength() = 0)
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Has no setter, and nothing in this class assigns the field, so a new instance reports 0.
        ''' </summary>
        Public ReadOnly Property ProductTypeId As Int32
            Get
                Return m_ProductTypeId
            End Get
        End Property

        Public Property Value As String
            Get
                Return m_Value
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Value, value, "Value")
            End Set
        End Property

        ''' <summary>
        ''' Builds a new option for an account. Enum.IsDefined is checked first because GetField by
        ''' name returns Nothing for an undefined value, which the following line would then
        ''' dereference. The data type is copied only when the enum member carries exactly one
        ''' DataTypeAttribute. Other types, a missing attribute or an undefined value leave
        ''' DataTypeId at 0 and Value Nothing.
        ''' </summary>
        Public Overloads Shared Function Create(choicePointAccountId As Integer,
                                     choicePointAccountOptionTypeId As AccountOptionType) As ChoicePointAccountOptionType

            Dim optionEnumType                 As System.Type
            Dim accountOptionName              As String
            Dim accountOptionInfo              As FieldInfo
            Dim accountDataTypes()             As DataTypeAttribute
            Dim newOptionType                  As New ChoicePointAccountOptionType With {.ChoicePointAccountId = choicePointAccountId, .ChoicePointAccountOptionTypeId = choicePointAccountOptionTypeId}

            optionEnumType = GetType(AccountOptionType)

            If [Enum].IsDefined(optionEnumType, choicePointAccountOptionTypeId) Then
                accountOptionName = choicePointAccountOptionTypeId.ToString()
                accountOptionInfo = optionEnumType.GetField(accountOptionName)
                accountDataTypes = TryCast(accountOptionInfo.GetCustomAttributes(GetType(DataTypeAttribute), False), DataTypeAttribute())
                If accountDataTypes.Length = 1 Then
                    ' The read-only property has no setter, so the field is written directly,
                    ' while Value below goes through its setter and SetFieldValue.
                    newOptionType.m_DataTypeId = accountDataTypes.First().DataTypeId
                    Select Case newOptionType.m_DataTypeId
                        Case Diamond.Common.Enums.DataType.Boolean
                            newOptionType.Value = "0"
                        Case Diamond.Common.Enums.DataType.VariableLengthCharacter
                            newOptionType.Value = String.Empty
                    End Select
                End If
            End If

            Return newOptionType
        End Function


        ''' <summary>
        ''' A Value of only whitespace becomes Nothing and is omitted by EmitDefaultValue:=False.
        ''' The "0" that Create seeds for Boolean options is not blank, so it is written.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Value) Then Me.m_Value = Nothing
        End Sub

        ''' <summary>
        ''' Puts back String.Empty for a value that the previous step set to Nothing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_Value Is Nothing Then Me.m_Value = String.Empty
        End Sub

        ''' <summary>
        ''' An option created with String.Empty comes back from reading as String.Empty, even though
        ''' nothing was written for it.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_Value Is Nothing Then Me.m_Value = String.Empty
        End Sub

    End Class

End Namespace
