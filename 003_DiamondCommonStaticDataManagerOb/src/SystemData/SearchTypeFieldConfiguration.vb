' Holds the configuration of one field of a search type and checks a value the user entered
' against it. Loading a row fills the read-only settings. Evaluate then calls IsValueEmpty, which
' decides emptiness by DataTypeId and, for DataTypeId 200, also by placeholder masks tied to
' particular search types and field numbers. After that it calls DoesValueExceedMinimumLength,
' adds any error text to the supplied validation object and returns an EvaluationResult.
' ApplyDefaultValuePrefix separately prepends the configured prefix to a value that lacks it.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData

<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DebuggerDisplay("{Description} (Number {SearchTypeFieldNum})")> _
Public Class SearchTypeFieldConfiguration
    Inherits GenericDescriptionSystemObject

#Region " Internal Data "

    ''' <summary>
    ''' The outcome of Evaluate: Valid when the value passes, Invalid when an error was added, and
    ''' Empty when an optional field has no value.
    ''' </summary>
    Public Enum EvaluationResult
        Valid = 1
        Invalid = 2
        [Empty] = 3
    End Enum

    <DataMember(name:="DataTypeId")> Protected m_DataTypeId As Integer
    <DataMember(name:="DefaultValue")> Protected m_DefaultValue As String
    <DataMember(name:="DefaultValuePrefix")> Protected m_DefaultValuePrefix As String
    <DataMember(name:="IsOverride")> Protected m_IsOverride As Boolean
    <DataMember(name:="IsRequired")> Protected m_IsRequired As Boolean
    <DataMember(name:="MinimumLength")> Protected m_MinimumLength As Integer
    <DataMember(name:="MinimumLengthMessage")> Protected m_MinimumLengthMessage As String
    <DataMember(name:="SearchFieldUseTypeId")> Protected m_SearchFieldUseTypeId As Integer
    <DataMember(name:="SearchTypeFieldNum")> Protected m_SearchTypeFieldNum As Integer
    <DataMember(name:="SearchTypeId")> Protected m_SearchTypeId As Integer
    <DataMember(name:="RequiredMessage")> Protected m_RequiredMessage As String
    <DataMember(name:="InitialField")> Protected m_InitialField As Boolean
    <DataMember(name:="UserCategoryId")> Protected m_UserCategoryId As Integer
    <DataMember(name:="Visible")> Protected m_Visible As Boolean

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(drv As DataRowView)
        MyBase.New(drv.Row)
    End Sub

    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Every column must be present and non-null. DirectCast throws InvalidCastException on DBNull,
    ''' including for the string columns, and on any cell whose boxed type is not exactly Integer,
    ''' Boolean or String.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As System.Data.DataRow)
        m_DataTypeId = DirectCast(dr.Item("datatype_id"), Integer)
        m_DefaultValue = DirectCast(dr.Item("default_value"), String)
        m_DefaultValuePrefix = DirectCast(dr.Item("default_value_prefix"), String)
        m_InitialField = DirectCast(dr.Item("initial_field"), Boolean)
        m_IsOverride = DirectCast(dr.Item("is_override"), Boolean)
        m_IsRequired = DirectCast(dr.Item("is_required"), Boolean)
        m_MinimumLength = DirectCast(dr.Item("minimum_length"), Integer)
        m_MinimumLengthMessage = DirectCast(dr.Item("minimum_length_message"), String)
        m_SearchFieldUseTypeId = DirectCast(dr.Item("searchfieldusetype_id"), Integer)
        m_SearchTypeFieldNum = DirectCast(dr.Item("searchtypefield_num"), Integer)
        m_SearchTypeId = DirectCast(dr.Item("searchtype_id"), Integer)
        m_RequiredMessage = DirectCast(dr.Item("required_message"), String)
        m_UserCategoryId = DirectCast(dr.Item("usercategory_id"), Integer)
        m_Visible = DirectCast(dr.Item("visible"), Boolean)
    End Sub

    Public ReadOnly Property DataTypeId As Integer
        Get
            Return m_DataTypeId
        End Get
    End Property

    Public ReadOnly Property DefaultValue As String
        Get
            Return m_DefaultValue
        End Get
    End Property

    Public ReadOnly Property DefaultValuePrefix As String
        Get
            Return m_DefaultValuePrefix
        End Get
    End Property

    Public ReadOnly Property IsOverride As Boolean
        Get
            Return m_IsOverride
        End Get
    End Property

    Public ReadOnly Property IsRequired As Boolean
        Get
            Return m_IsRequired
        End Get
    End Property

    Public ReadOnly Property MinimumLength As Integer
        Get
            Return m_MinimumLength
        End Get
    End Property

    Public ReadOnly Property MinimumLengthMessage As String
        Get
            Return m_MinimumLengthMessage
        End Get
    End Property

    Public ReadOnly Property SearchFieldUseTypeId As Integer
        Get
            Return m_SearchFieldUseTypeId
        End Get
    End Property

    Public ReadOnly Property SearchTypeFieldNum As Integer
        Get
            Return m_SearchTypeFieldNum
        End Get
    End Property

    Public ReadOnly Property SearchTypeId As Integer
        Get
            Return m_SearchTypeId
        End Get
    End Property

    Public ReadOnly Property RequiredMessage As String
        Get
            Return m_RequiredMessage
        End Get
    End Property

    Public ReadOnly Property InitialField As Boolean
        Get
            Return m_InitialField
        End Get
    End Property

    Public ReadOnly Property UserCategoryId As Integer
        Get
            Return m_UserCategoryId
        End Get
    End Property

    Public ReadOnly Property Visible As Boolean
        Get
            Return m_Visible
        End Get
    End Property

    ''' <summary>
    ''' The result starts as Valid and is changed only by the two checks below. The emptiness check
    ''' runs first, so the minimum-length rule applies only to non-empty values. Example: with
    ''' IsRequired false, DataTypeId 3 and value "0", the result is Empty and no error is added.
    ''' </summary>
    Public Function Evaluate(ByVal value As String, ByVal diamondValidation As DiamondValidation) As SearchTypeFieldConfiguration.EvaluationResult
        Dim Result As EvaluationResult = EvaluationResult.Valid
        If IsValueEmpty(value) Then
            If IsRequired Then
                Result = EvaluationResult.Invalid
                ' A configured message is used when one is present; otherwise the built-in
                ' template is used. In both cases {field_name} is replaced with Description.
                If RequiredMessage.SafeLength > 0 Then
                    diamondValidation.AddError(FormatRequiredMessage(RequiredMessage, value))
                Else
                    diamondValidation.AddError(FormatRequiredMessage("Please enter the {field_name}.", value))
                End If
            Else
                Result = EvaluationResult.Empty
            End If
        Else
            ' Example with DataTypeId 200, MinimumLength 5 and value "abc": SafeLength 3 is below
            ' 5, so the result is Invalid. The default message then shows Description for
            ' {field_name}, 5 for {minimum_length} and 3 for {actual_length}.
            If DoesValueExceedMinimumLength(value) Then
                Result = EvaluationResult.Invalid
                If MinimumLengthMessage.SafeLength > 0 Then
                    diamondValidation.AddError(FormatMinimumLengthMessage(MinimumLengthMessage, value))
                Else
                    diamondValidation.AddError(FormatMinimumLengthMessage("{field_name} is configured for a minimum length of {minimum_length}.  The current length is {actual_length}.", value))
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Returns value unchanged when it is Nothing, when no prefix is configured, or when it already
    ''' starts with the prefix, compared without case under the invariant culture. Example with
    ''' prefix "AB": "123" becomes "AB123", while "ab123" is returned as it is.
    ''' </summary>
    Public Function ApplyDefaultValuePrefix(ByVal value As String) As String
        If Not value Is Nothing AndAlso DefaultValuePrefix.SafeLength > 0 Then
            If Not value.StartsWith(DefaultValuePrefix, StringComparison.InvariantCultureIgnoreCase) Then
                Return DefaultValuePrefix & value
            End If
        End If
        Return value
    End Function

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Returns True only for DataTypeId 200 with a positive MinimumLength and a value whose
    ''' SafeLength is below it. Every other data type passes, and so does any value when
    ''' MinimumLength is 0 or less.
    ''' </summary>
    Private Function DoesValueExceedMinimumLength(ByVal value As String) As Boolean
        If MinimumLength > 0 Then
            Select Case DataTypeId
                Case 200
                    Return (value.SafeLength < MinimumLength)
            End Select
        End If
        Return False
    End Function

    Private Function FormatMinimumLengthMessage(ByVal message As String, ByVal value As String) As String
        ' Replaces the three placeholders in turn; any placeholder missing from message is simply
        ' skipped, and any other braces stay in the text.
        Return message.Replace("{field_name}", Description).Replace("{minimum_length}", MinimumLength.ToString).Replace("{actual_length}", value.Length.ToString)
    End Function

    ''' <summary>
    ''' Only {field_name} is substituted, with Description.
    ''' </summary>
    Private Function FormatRequiredMessage(ByVal message As String, ByVal value As String) As String
        Return message.Replace("{field_name}", Description)
    End Function

    ''' <summary>
    ''' Decides emptiness per DataTypeId. A data type not listed below is never empty, so a required
    ''' field of that type always passes this check.
    ''' </summary>
    Private Function IsValueEmpty(ByVal value As String) As Boolean
        Select Case DataTypeId
            ' Besides SafeLength 0, the all-zero mask texts count as empty, but only on an exact
            ' match for the listed SearchTypeId and SearchTypeFieldNum pairs. For instance,
            ' "(000)000-0000" is empty for search type 6 on any field number, but for search type
            ' 13 only on field 7.
            Case 200
                If value.SafeLength = 0 Then Return True
                Select Case SearchTypeId
                    Case 6
                        If value = "(000)000-0000" Then
                            Return True
                        End If
                    Case 5
                        If SearchTypeFieldNum = 8 Then
                            If value = "00000-0000" Then
                                Return True
                            End If
                        End If
                    Case 13
                        If SearchTypeFieldNum = 6 Then
                            If value = "00000-0000" Then
                                Return True
                            End If
                        ElseIf SearchTypeFieldNum = 7 Then
                            If value = "(000)000-0000" Then
                                Return True
                            End If
                        End If
                    Case 15
                        If SearchTypeFieldNum = 6 Then
                            If value = "00000-0000" Then
                                Return True
                            End If
                        End If
                End Select
            Case 3 ' Integer
                ' Zero and negative numbers count as blank, and so does text that does not parse as an Int32.
                Dim parsedInteger As Integer
                ' TryParse also returns False for Nothing and for numbers beyond the Int32 range,
                ' such as "3000000000".
                If Not Int32.TryParse(value, parsedInteger) OrElse parsedInteger <= 0 Then Return True
            ' A date counts as present only if it parses under the current culture and is strictly
            ' later than midnight on 1 January 1900. So in a month-first culture, "1/1/1900" is
            ' empty while "1/2/1900" is not.
            Case 7 ' DateTime
                Dim parsedDate As DateTime
                If Date.TryParse(value, parsedDate) Then
                    If parsedDate > New DateTime(1900, 1, 1) Then
                        Return False
                    End If
                End If
                Return True
        End Select


        Return False
    End Function

#End Region

End Class
End Namespace
