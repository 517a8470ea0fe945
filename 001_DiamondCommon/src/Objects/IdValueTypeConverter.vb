Imports System.ComponentModel
Imports System.Globalization

Namespace Objects

	''' <summary>
	''' Lets designers, property grids and binding edit an IdValue as text, an Integer or a Guid.
	''' </summary>
	Public Class IdValueTypeConverter
		Inherits TypeConverter

		''' <summary>
		''' Declares support only for String, Integer and Guid sources; other source types get the
		''' base TypeConverter's answer.
		''' </summary>
		Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
			If sourceType Is GetType(String) OrElse sourceType Is GetType(Integer) OrElse sourceType Is GetType(Guid) Then
				Return True
			Else
				Return MyBase.CanConvertFrom(context, sourceType)
			End If
		End Function

		''' <summary>
		''' Accepts the same three types as targets, so values can go to text, Integer or Guid and
		''' come back.
		''' </summary>
		Public Overrides Function CanConvertTo(context As ITypeDescriptorContext, destinationType As Type) As Boolean
			If destinationType Is GetType(String) OrElse destinationType Is GetType(Integer) OrElse destinationType Is GetType(Guid) Then
				Return True
			Else
				Return MyBase.CanConvertTo(context, destinationType)
			End If
		End Function

		Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
			If TypeOf value Is String Then
				' Blank text returns Nothing instead of a new identifier.
				Dim trimmedValue As String = DirectCast(value, String).Trim()
				If trimmedValue.Length = 0 Then Return Nothing
				' Whitespace is trimmed before the text reaches the IdValue string constructor, so
				' " 12 " is passed as "12".
				Return New IdValue(trimmedValue)
			ElseIf TypeOf value Is Integer Then
				Return New IdValue(DirectCast(value, Integer))
			ElseIf TypeOf value Is Guid Then
				Return New IdValue(DirectCast(value, Guid))
			End If
			' Any other source type goes to the base ConvertFrom, which throws
			' NotSupportedException.
			Return MyBase.ConvertFrom(context, culture, value)
		End Function

		Public Overrides Function ConvertTo(context As ITypeDescriptorContext, culture As CultureInfo, value As Object, destinationType As Type) As Object
			' The destination is checked before the value, so a missing target throws even for a
			' valid IdValue.
			If destinationType Is Nothing Then Throw New ArgumentNullException("destinationType")
			' Nothing, or any value that is not an IdValue, skips the three branches and is
			' handled by the base ConvertTo.
			Dim id As IdValue = TryCast(value, IdValue)
			If id IsNot Nothing Then
				If destinationType Is GetType(String) Then Return id.ToString()
				If destinationType Is GetType(Integer) Then Return id.Id
				If destinationType Is GetType(Guid) Then Return id.IdGuid
			End If
			Return MyBase.ConvertTo(context, culture, value, destinationType)
		End Function

	End Class
End Namespace
