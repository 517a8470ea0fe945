' Defines a batch transmission import request whose body is a single array of text lines, wrapped
' by Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessAndImportBatchTransmission

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing array is left out of the message and arrives as Nothing, not as an empty
        ''' array.
        ''' </summary>
        <DataMember(Name:="DataLines", EmitDefaultValue:=False)>
        Private m_DataLines As String() = Nothing

        Public Property DataLines As String()
            Get
                Return Me.m_DataLines
            End Get
            Set(value As String())
                Me.m_DataLines = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ProcessAndImportBatchTransmission.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
