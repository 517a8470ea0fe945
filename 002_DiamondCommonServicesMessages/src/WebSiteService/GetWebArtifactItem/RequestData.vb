' Request for a web artifact item; both members are omitted when Nothing or 0 and appear on the
' wire under their property names.
Imports System.Runtime.Serialization

Namespace WebSiteService.GetWebArtifactItem

    <DataContract()>
    Public Class RequestData
		Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)> _
        Public Property DeploymentName As String
        <DataMember(EmitDefaultValue:=False)> _
        Public Property ArtifactItemTypeId As Integer

    End Class
End Namespace
