' Message contracts for one claims-service operation: a request that carries a folder path and a
' response that carries log text. Each is wrapped in a WCF message whose wrapper element is named
' by the MessageContract attribute. The serializer reads the private fields, not the properties.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Namespace ClaimsService.CreateTestLegacyClaimImportFile
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing path is left out of the message because EmitDefaultValue is False, so the
        ''' receiver reads Nothing.
        ''' </summary>
        <DataMember(Name:="FolderPath", EmitDefaultValue:=False)>
        Private m_FolderPath As String

        Public Sub New()

        End Sub

        Public Property FolderPath() As String
            Get
                Return m_FolderPath
            End Get
            Set(value As String)
                m_FolderPath = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="LogBuffer", EmitDefaultValue:=False)>
        Private m_LogBuffer As String

        Public Sub New()

        End Sub

        Public Property LogBuffer() As String
            Get
                Return m_LogBuffer
            End Get
            Set(value As String)
                m_LogBuffer = value
            End Set
        End Property
    End Class
    <MessageContract(WrapperName:="CreateTestLegacyClaimImportFile.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CreateTestLegacyClaimImportFile.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
