Namespace Objects.Codelookup

    ''' <summary>
    ''' The kind of input a system e-mail option value takes (ConfigurationOptionType.DataTypeId).
    ''' A checkbox value is "1" or "0"; a text box takes any text.
    ''' </summary>
    Public Enum DataTypeItem
        Textbox = 1
        CheckboxChecked = 2
    End Enum

End Namespace
