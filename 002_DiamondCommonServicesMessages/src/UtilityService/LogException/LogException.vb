Option Strict On
Imports System.IO
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace UtilityService.LogException
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ExceptionData", EmitDefaultValue:=False)> _
        Private m_ExceptionData As Byte()

        Public Property Exception() As Exception
            Get
                Dim oException As Exception = Nothing
                If m_ExceptionData IsNot Nothing AndAlso m_ExceptionData.Length > 0 Then
                    Using oMemorySteam As New MemoryStream(m_ExceptionData)
                        Dim oSerializer As New NetDataContractSerializer
                        oException = DirectCast(oSerializer.Deserialize(oMemorySteam), Exception)
                    End Using
                End If
                Return oException
            End Get
            Set(value As Exception)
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
