' Request for a summary list, whose flags choose which workflow details the reply carries.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Runtime.Serialization

Namespace WebVersionService

    Namespace LoadSummaryList

        <DataContract>
        Public Class RequestData
            Inherits Messages.RequestDataBase

            Public Sub New()
                IncludeAccountWorkflows = True
                IncludeNonWorkflowControls = True
            End Sub

            ''' <summary>
            ''' A False flag is omitted; the data contract serializer skips constructors, so an
            ''' omitted flag reads back as False, not the True set above.
            ''' </summary>
            <DataMember(EmitDefaultValue:=False)>
            Public Property IncludeAccountWorkflows As Boolean

            <DataMember(EmitDefaultValue:=False)>
            Public Property IncludeBasicWorkflowInformation As Boolean

            <DataMember(EmitDefaultValue:=False)>
            Public Property IncludeNonWorkflowControls As Boolean

        End Class

    End Namespace


End Namespace
