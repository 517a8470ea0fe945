' Declares the request and response payloads for processing an Xactware custom document export,
' wrapped by message contracts named ProcessXactwareCustomDocumentExport.Request and
' ProcessXactwareCustomDocumentExport.Response. The request carries import and export XML, extra
' XML data, a zip file's bytes and a file name; the response carries an error code and
' description.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.ProcessXactwareCustomDocumentExport

#Region "Request Classes"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        ''' <summary>
        ''' DataMember on an auto-property without a Name uses the property name as the wire name,
        ''' so renaming a property here changes the contract; Nothing values are omitted from the
        ''' message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ImportXML As String

        <DataMember(EmitDefaultValue:=False)>
        Public Property ExportXML As String

        <DataMember(EmitDefaultValue:=False)>
        Public Property XmlData As String

        <DataMember(EmitDefaultValue:=False)>
        Public Property ZipFile As Byte()

        <DataMember(EmitDefaultValue:=False)>
        Public Property FileName As String

#End Region

    End Class

#End Region

#Region "Response Classes"

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Public Properties"

        <DataMember(EmitDefaultValue:=False)>
        Public Property ErrorCode As String

        <DataMember(EmitDefaultValue:=False)>
        Public Property ErrorDescription As String

#End Region

    End Class

#End Region

    <MessageContract(WrapperName:="ProcessXactwareCustomDocumentExport.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ProcessXactwareCustomDocumentExport.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
