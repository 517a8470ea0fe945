' Defines the messages for importing protection class data. The request sends a file name, its
' rows as strings and an initial-load flag, and the reply adds nothing beyond its base.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ProtectionClassImport

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Public Property FileName As String
        <DataMember(Name:="Rows", EmitDefaultValue:=False)>
        Public Property Rows As List(Of String)
        <DataMember(Name:="InitialLoad", EmitDefaultValue:=False)>
        Public Property InitialLoad As Boolean

        Public Sub New()
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Constructors "
        Public Sub New()
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' The wrapper names use ProtectionClassUpdate rather than the namespace name, and clients must
    ''' use these exact element names.
    ''' </summary>
    <MessageContract(WrapperName:="ProtectionClassUpdate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ProtectionClassUpdate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class

End Namespace
