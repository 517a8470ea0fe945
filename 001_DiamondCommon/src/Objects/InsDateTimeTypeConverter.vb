' TypeConverter named by the attribute on InsDateTime, for ComponentModel code such as property
' grids and designers. It builds values from text or dates and turns them back into text, a Date
' or a constructor call. Text and dates go through the InsDateTime constructors, so out-of-range
' input and unreadable strings become the empty date rather than failing. Other values that cannot
' be parsed are left to the base class. CreateInstance and GetProperties together let a grid show
' the structure as expandable properties.
Imports System.ComponentModel
Imports System.ComponentModel.Design.Serialization
Imports System.Globalization
Imports System.Reflection

Namespace Objects

	Public Class InsDateTimeTypeConverter
		Inherits TypeConverter

		Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
			' DateTime and Date name the same type, so this accepts strings and dates and leaves
			' everything else to the base class.
			If sourceType Is GetType(String) OrElse sourceType Is GetType(DateTime) OrElse sourceType Is GetType(Date) Then
				Return True
			Else
				Return MyBase.CanConvertFrom(context, sourceType)
			End If
		End Function

		Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
			Dim stringValue As String = TryCast(value, String)
			Dim dateValue As Date
			' Whitespace-only text returns Nothing rather than an InsDateTime. Non-empty
			' unreadable text returns the empty date.
			If stringValue IsNot Nothing Then
				Dim trimmedValue As String = stringValue.Trim()
				If trimmedValue.Length <> 0 Then
					Return New InsDateTime(trimmedValue)
				Else
					Return Nothing
				End If
			Else
				' A Date is taken as it is; other values go through their text and Date.TryParse
				' in the current culture.
				If TypeOf value Is Date Then Return New InsDateTime(DirectCast(value, Date))
				If Date.TryParse(value.ToString(), dateValue) Then
					Return New InsDateTime(dateValue)
				Else
					Return MyBase.ConvertFrom(context, culture, value)
				End If
			End If
		End Function

		Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As CultureInfo, value As Object, destinationType As Type) As Object
			If destinationType Is Nothing Then Throw New ArgumentNullException("destinationType")
			If TypeOf value Is InsDateTime Then
				' String output uses InsDateTime.ToString in the current culture; the culture
				' argument is not used.
				If destinationType Is GetType(String) Then Return DirectCast(value, InsDateTime).ToString()
				If destinationType Is GetType(DateTime) OrElse destinationType Is GetType(Date) Then Return DirectCast(value, InsDateTime).DateTime
				' The descriptor lets designer code serialization emit a call to the Date
				' constructor with the normalised value.
				If destinationType Is GetType(InstanceDescriptor) Then
					Dim insDate As InsDateTime = DirectCast(value, InsDateTime)
					Dim ctor As ConstructorInfo = GetType(InsDateTime).GetConstructor(New Type() {GetType(DateTime)})
					If ctor IsNot Nothing Then Return New InstanceDescriptor(ctor, New Object() {insDate.DateTime})
				End If
			End If
			Return MyBase.ConvertTo(context, culture, value, destinationType)
		End Function

		Public Overrides Function GetCreateInstanceSupported(context As ITypeDescriptorContext) As Boolean
			Return True
		End Function

		''' <summary>
		''' Only the DateTime entry is read, and it must be a boxed Date. Other entries, such as
		''' Day, Month and Year, are ignored.
		''' </summary>
		Public Overrides Function CreateInstance(context As ITypeDescriptorContext, propertyValues As IDictionary) As Object
			If propertyValues Is Nothing Then Throw New ArgumentNullException("propertyValues")
			Dim dateValue As Object = propertyValues("DateTime")
			If dateValue Is Nothing OrElse Not TypeOf dateValue Is DateTime Then Throw New ArgumentException("PropertyValueInvalidEntry")
			Return New InsDateTime(Convert.ToDateTime(dateValue))
		End Function

		''' <summary>
		''' Returns the structure's public properties sorted by name.
		''' </summary>
		Public Overrides Function GetProperties(context As ITypeDescriptorContext, value As Object, attributes() As Attribute) As PropertyDescriptorCollection
			Return TypeDescriptor.GetProperties(GetType(InsDateTime), attributes).Sort()
		End Function

		Public Overrides Function GetPropertiesSupported(context As ITypeDescriptorContext) As Boolean
			Return True
		End Function
	End Class
End Namespace
