' Defines the batch transmission import response, reporting one Successful flag inside
' ResponseData, wrapped by Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessAndImportBatchTransmission

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted under EmitDefaultValue, so a reply where the flag is False and one
        ''' missing it both read as unsuccessful.
        ''' </summary>
        <DataMember(Name:="Successful", EmitDefaultValue:=False)>
        Private m_Successful As Boolean

        Public Property Successful As Boolean
            Get
                Return m_Successful
            End Get
            Set(value As Boolean)
                m_Successful = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ProcessAndImportBatchTransmission.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
