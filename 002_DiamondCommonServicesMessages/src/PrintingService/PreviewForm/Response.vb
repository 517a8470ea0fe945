' Returns the preview as a byte array, together with a file name and a Success flag. Response
' wraps them as PreviewForm.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.ServiceModel.Web

Namespace PrintingService.PreviewForm

Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Only Nothing is the default for this array. An empty array of length 0 is still written, and
    ''' it arrives empty rather than as Nothing.
    ''' </summary>
    <DataMember(Name:="Data", EmitDefaultValue:=False)> _
    Protected m_Data As Byte()

    Public Property Data As Byte()
        Get
            Return m_Data
        End Get
        Set(value As Byte())
            m_Data = value
        End Set
    End Property

    ''' <summary>
    ''' FileName follows the same rule: Nothing is omitted, but an empty string is sent.
    ''' </summary>
    <DataMember(Name:="FileName", EmitDefaultValue:=False)> _
    Protected m_FileName As String

    Public Property FileName As String
        Get
            Return m_FileName
        End Get
        Set(value As String)
            m_FileName = value
        End Set
    End Property

    <DataMember(Name:="Success", EmitDefaultValue:=False)> _
    Protected m_Success As Boolean

    Public Property Success As Boolean
        Get
            Return m_Success
        End Get
        Set(value As Boolean)
            m_Success = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="PreviewForm.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
