' Defines the message and data contracts for three agency information import operations:
' InitializeSession, ImportNode and FinalizeSession. InitializeSession takes a file name and
' returns an AgencyInformationImportLog, while ImportNode and FinalizeSession each take such a log
' and return one, so the log is the type all three share. ImportNode also sends the node content
' as a MemoryStream, together with an import type id and a ValidateOnly flag, and gets back a
' Result flag and an update indicator type id. Every member is marked EmitDefaultValue:=False, so
' Nothing, 0 and False are left out of the message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IO

Namespace AgencyInformationImportService.FinalizeSession

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' With no Name given, DataMember on an auto-property uses the property name, Log, as the
        ''' element name, so renaming the property changes the message format.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Log As Objects.Administration.AgencyInformationImportLog

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        <DataMember(EmitDefaultValue:=False)>
        Public Property Log As Objects.Administration.AgencyInformationImportLog

    End Class

    <MessageContract(WrapperName:="FinalizeSession.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="FinalizeSession.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace AgencyInformationImportService.InitializeSession

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        <DataMember(EmitDefaultValue:=False)>
        Public Property FileName As String

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        <DataMember(EmitDefaultValue:=False)>
        Public Property Log As Objects.Administration.AgencyInformationImportLog

    End Class

    <MessageContract(WrapperName:="InitializeSession.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="InitializeSession.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

Namespace AgencyInformationImportService.ImportNode

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        <DataMember(EmitDefaultValue:=False)>
        Public Property ImportTypeId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property Log As Objects.Administration.AgencyInformationImportLog

        ''' <summary>
        ''' The node content travels inside the request data as a MemoryStream, and a Nothing stream
        ''' is left out.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property NodeDataStream As MemoryStream

        ''' <summary>
        ''' False is not sent, and a missing element reads back as False, so only True changes what
        ''' the receiver sees.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ValidateOnly As Boolean

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        <DataMember(EmitDefaultValue:=False)>
        Public Property Log As Objects.Administration.AgencyInformationImportLog

        <DataMember(EmitDefaultValue:=False)>
        Public Property Result As Boolean

        ''' <summary>
        ''' An id of 0 is left out and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property UpdateIndicatorTypeId As Integer

    End Class

    <MessageContract(WrapperName:="ImportNode.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ImportNode.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
