Option Strict On
Imports System.IO
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace UtilityService.LogException
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The exception travels as a byte array produced by NetDataContractSerializer rather than
        ''' as a member of type Exception, so the wire contract stays a plain byte array whatever
        ''' exception type is logged.
        ''' </summary>
        <DataMember(Name:="ExceptionData", EmitDefaultValue:=False)> _
        Private m_ExceptionData As Byte()

        ''' <summary>
        ''' Each read deserializes the stored bytes again, so every call returns a new Exception
        ''' instance. Nothing or an empty array yields Nothing.
        ''' </summary>
        Public Property Exception() As Exception
            Get
                Dim oException As Exception = Nothing
                If m_ExceptionData IsNot Nothing AndAlso m_ExceptionData.Length > 0 Then
                    Using oMemorySteam As New MemoryStream(m_ExceptionData)
                        Dim oSerializer As New NetDataContractSerializer
                        ' The binder is attached only when reading, and it decides which type
                        ' names in the byte stream may be resolved.
                        oSerializer.Binder = New ExceptionTypeBinder()
                        oException = DirectCast(oSerializer.Deserialize(oMemorySteam), Exception)
                    End Using
                End If
                Return oException
            End Get
            Set(value As Exception)
                ' Clearing the field first means that assigning Nothing leaves no bytes, and the
                ' member is then omitted from the message.
                m_ExceptionData = Nothing
                If value IsNot Nothing Then
                    Using oMemorySteam As New MemoryStream()
                        Dim oSerializer As New NetDataContractSerializer
                        oSerializer.Serialize(oMemorySteam, value)
                        m_ExceptionData = oMemorySteam.ToArray()
                    End Using
                End If
            End Set
        End Property

        ''' <summary>
        ''' Resolves each type named in the stream and throws SerializationException for any type it
        ''' does not allow.
        ''' </summary>
        Private NotInheritable Class ExceptionTypeBinder
            Inherits SerializationBinder

            Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
                ' The serializer names the core library "0".
                Dim oCoreLibrary As Reflection.Assembly = GetType(Object).Assembly
                ' Type.GetType and Assembly.GetType with throwOnError False return Nothing for a
                ' name they cannot resolve, and the check below then rejects it.
                Dim oType As Type = If(assemblyName = "0", oCoreLibrary.GetType(typeName, False), Type.GetType(typeName & ", " & assemblyName, False))
                ' Array types are judged by their innermost element type; for example String()()
                ' is checked as String.
                Dim oElementType As Type = oType
                While oElementType IsNot Nothing AndAlso oElementType.IsArray
                    oElementType = oElementType.GetElementType()
                End While
                ' Allowed element types are Exception and its subclasses, String, non-generic
                ' value types from the core library, and core-library types whose full name starts
                ' with the ListDictionaryInternal prefix. An unresolved type is refused as well.
                If oElementType Is Nothing OrElse Not (GetType(Exception).IsAssignableFrom(oElementType) OrElse oElementType Is GetType(String) OrElse
                        (oElementType.Assembly Is oCoreLibrary AndAlso ((oElementType.IsValueType AndAlso Not oElementType.IsGenericType) OrElse
                        oElementType.FullName.StartsWith("System.Collections.ListDictionaryInternal", StringComparison.Ordinal)))) Then
                    Throw New SerializationException("Type not permitted: " & typeName)
                End If
                ' Returns the type as named, arrays included, not the element type that was
                ' checked.
                Return oType
            End Function
        End Class
    End Class
    ''' <summary>Response data for LogException.</summary>

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LogException.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LogException.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
