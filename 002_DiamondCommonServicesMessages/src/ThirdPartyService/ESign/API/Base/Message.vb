' Base request and response for the e-sign API calls: the request carries credentials, an ESign
' object, policy identifiers, a policy number and a URL base that derived requests inherit, and
' the response declares no members of its own.
Imports System.Runtime.Serialization

Namespace ThirdPartyService.ESign.API.Base

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Data members sit on auto-properties here rather than on private fields, so the
        ''' serializer reads and writes through the properties; each is left out at its default,
        ''' Nothing for objects and strings and 0 for the three integers.
        ''' </summary>
        <DataMember(Name:="Credentials", EmitDefaultValue:=False)>
        Public Property Credentials As Objects.ESignInterface.Credentials

        <DataMember(Name:="ESign", EmitDefaultValue:=False)>
        Public Property ESign As Objects.ESign

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Public Property VersionId As Integer

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Public Property PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Public Property PolicyImageNum As Integer

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Public Property PolicyNumber As String

        <DataMember(Name:="UrlBase", EmitDefaultValue:=False)>
        Public Property UrlBase As String

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ESign.API.Base.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ESign.API.Base.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
