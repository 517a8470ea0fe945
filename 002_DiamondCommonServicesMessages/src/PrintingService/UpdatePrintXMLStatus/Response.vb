' Reports through a Protected Success DataMember whether the print XML status update worked, and
' wraps it as UpdatePrintXMLStatus.Response. False is omitted, and a missing member reads as
' False.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.UpdatePrintXMLStatus

Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Success", EmitDefaultValue:=False)> _
    Protected m_Success As Boolean

    Public Property Success() As Boolean
        Get
            Return m_Success
        End Get
        Set(ByVal value As Boolean)
            m_Success = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="UpdatePrintXMLStatus.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
