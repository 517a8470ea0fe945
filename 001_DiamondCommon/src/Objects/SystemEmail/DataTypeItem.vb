Namespace Objects.Codelookup

    ''' <summary>
    ''' The kind of input a system e-mail option value takes (ConfigurationOptionType.DataTypeId,
    ''' read from the datatype_id column). The numbers are those of the same data types in
    ''' Enums.DataType: a checkbox holds a Boolean ("1" or "0"), a text box any text.
    ''' </summary>
    Public Enum DataTypeItem
        CheckboxChecked = Enums.DataType.Boolean
        Textbox = Enums.DataType.VariableLengthCharacter
    End Enum

End Namespace
