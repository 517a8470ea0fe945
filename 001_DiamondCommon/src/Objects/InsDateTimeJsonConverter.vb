' Json.NET converter that reads an InsDateTime from a string token, a date token or an object
' holding a single DateTime property. It writes the value back as the text of ToString. Reading
' goes through the InsDateTime constructors, and writing uses the current culture's default
' format.
Imports Newtonsoft.Json

Namespace Objects

	Public Class InsDateTimeJsonConverter
		Inherits JsonConverter

		Public Overrides Function CanConvert(objectType As Type) As Boolean
			Return GetType(InsDateTime).IsAssignableFrom(objectType)
		End Function

		Public Overrides Function ReadJson(reader As JsonReader, objectType As Type, existingValue As Object, serializer As JsonSerializer) As Object
			Try
				Select Case reader.TokenType
					Case JsonToken.String
						Return New InsDateTime(Convert.ToString(reader.Value))
					Case JsonToken.Date
						Return New InsDateTime(Convert.ToDateTime(reader.Value))
					' The object form must contain exactly one property named DateTime. Another
					' name or extra members throw. The value is taken as text and reparsed by the
					' String constructor.
					Case JsonToken.StartObject
						reader.Read()
						If reader.TokenType = JsonToken.PropertyName Then
							Dim propertyName As String = Convert.ToString(reader.Value)
							If propertyName <> "DateTime" Then Throw New JsonSerializationException(String.Format("Unexpected property name when parsing InsDateTime (expected 'DateTime'): {0}.", propertyName))
							reader.Read()
							Dim dateText As String = Convert.ToString(reader.Value)
							reader.Read()
							If Not reader.TokenType = JsonToken.EndObject Then Throw New JsonSerializationException("Unexpected trailing tokens when parsing InsDateTime.")
							Return New InsDateTime(dateText)
						End If
						Throw New JsonSerializationException("Unrecognized object found when parsing InsDateTime.")
					Case Else
						Throw New JsonSerializationException(String.Format("Unexpected token when parsing InsDateTime: {0}.", Convert.ToString(CInt(reader.TokenType))))
				End Select
			Catch ex As Exception
				' Every failure is rewrapped with the reader's value at the point of failure,
				' including the converter's own JsonSerializationExceptions and a null token. The
				' original exception stays as InnerException.
				Throw New JsonSerializationException(String.Format("Exception while converting value '{0}' to InsDateTime.", Convert.ToString(reader.Value)), ex)
			End Try
		End Function

		Public Overrides Sub WriteJson(writer As JsonWriter, value As Object, serializer As JsonSerializer)
			If value Is Nothing Then Throw New JsonSerializationException("Unexpected null value when writing InsDateTime.")
			writer.WriteValue(value.ToString())
		End Sub
	End Class
End Namespace
