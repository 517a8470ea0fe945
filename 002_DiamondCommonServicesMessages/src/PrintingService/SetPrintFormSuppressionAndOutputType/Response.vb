' Returns whether the suppression and output type were applied, using a private Success DataMember
' that is omitted when False. Response wraps it as SetPrintFormSuppressionAndOutputType.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PrintingService.SetPrintFormSuppressionAndOutputType

<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A response that lacks this member reads back as False, so to the client an explicit False
    ''' and an omitted result look the same.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> _
    Private m_Success As Boolean

    Public Property Success() As Boolean
        Get
            Return m_Success
        End Get
        Set(ByVal value As Boolean)
            m_Success = value
        End Set
    End Property
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(context As StreamingContext)

  End Sub

  <OnSerialized()> _
  Friend Sub OnSerializedMethod(context As StreamingContext)

  End Sub

  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(context As StreamingContext)

  End Sub
End Class

<MessageContract(WrapperName:="SetPrintFormSuppressionAndOutputType.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
