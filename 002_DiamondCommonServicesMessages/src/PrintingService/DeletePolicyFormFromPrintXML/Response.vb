' Returns whether the form was removed from the print XML. Success is a private DataMember, so
' False is left out of the message and a missing member reads back as False. Response wraps the
' data as DeletePolicyFormFromPrintXML.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.DeletePolicyFormFromPrintXML

<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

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

End Class

<MessageContract(WrapperName:="DeletePolicyFormFromPrintXML.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
