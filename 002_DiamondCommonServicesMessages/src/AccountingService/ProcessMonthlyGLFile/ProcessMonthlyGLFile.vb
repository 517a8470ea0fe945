' Defines the messages for processing a monthly GL file: the request carries a single glDate of
' type InsDateTime and the response returns a success flag, each wrapped in a message contract
' with a fixed wrapper name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting
Imports Diamond.Common.Objects
Imports System.ServiceModel

Namespace AccountingService.ProcessMonthlyGLFile
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' The wire name is the lowercase glDate; an unset value is left at its default and not
    ''' written.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="glDate")> Private m_glDate As InsDateTime
    Public Property glDate() As InsDateTime
        Get
            Return m_glDate
        End Get
        Set(ByVal value As InsDateTime)
            m_glDate = value
        End Set
    End Property

End Class

<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(EmitDefaultValue:=False, Name:="Success")> Private m_Success As Boolean
    Public Property Success() As Boolean
        Get
            Return m_Success
        End Get
        Set(ByVal value As Boolean)
            m_Success = value
        End Set
    End Property


End Class

<MessageContract(WrapperName:="ProcessMonthlyGLFile.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="ProcessMonthlyGLFile.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
