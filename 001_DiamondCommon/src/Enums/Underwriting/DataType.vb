' Underwriting question input kinds, numbered from 4, so RadioButton is 4 and Label is 9.
Namespace Enums.Underwriting

Public Enum DataType
	RadioButton = 4
	NumericField
	TextOnly
	MultiLineTextOnly
	RadioButtonWithNAOption
	Label
End Enum
End Namespace
