' Carries the request and reply for the ProcessUnprocessedPrinting operation. RequestData holds a
' ProcessAll flag plus PolicyId and PolicyImageNum, and ResponseData returns a Success flag.
' Request and Response wrap the two payloads under operation-named message wrappers.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PrintingService.ProcessUnprocessedPrinting

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' False is not written, and a missing element reads back as False. This contract does not
        ''' tie the flag to the policy fields in any way.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ProcessAll")>
        Private m_ProcessAll As Boolean

        Public Property ProcessAll As Boolean
            Get
                Return Me.m_ProcessAll
            End Get
            Set(ByVal value As Boolean)
                Me.m_ProcessAll = value
            End Set
        End Property

        ''' <summary>
        ''' Example: ProcessAll False, PolicyId 12 and PolicyImageNum 3 sends only PolicyId and
        ''' PolicyImageNum. ProcessAll True with both ids left at 0 sends only ProcessAll.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
        Private m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
        Private m_PolicyImageNum As Integer

        Public Property PolicyImageNum As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is omitted, so a reply with no Success element reads as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ProcessUnprocessedPrinting.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="ProcessUnprocessedPrinting.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
