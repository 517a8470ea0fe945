' Delivers a single PrintEvent to the printing service and returns a success flag with a print
' GUID string. Request and Response wrap RequestData and ResponseData under named message
' contracts. ResponseData's callbacks treat a blank GUID as absent on the wire and as String.Empty
' in memory, matching the Description handling in the filter call.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing
Namespace PrintingService.ReceiveEvent

    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing PrintEvent is omitted, so the receiver gets Nothing when the caller never set
        ''' one.
        ''' </summary>
        <DataMember(Name:="PrintEvent", EmitDefaultValue:=False)>
        Private m_PrintEvent As Printing.PrintEvent

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PrintEvent As Printing.PrintEvent
            Get
                Return m_PrintEvent
            End Get
            Set(ByVal value As Printing.PrintEvent)
                m_PrintEvent = value
            End Set
        End Property

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name is spelled Sucess, and the serializer matches that exact string rather
        ''' than the property name Success, so both ends must use it.
        ''' </summary>
        <DataMember(Name:="Sucess", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' Kept as a string; no parsing or format check happens in this class.
        ''' </summary>
        <DataMember(Name:="printGUID", EmitDefaultValue:=False)>
        Private m_printGUID As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property printGUID As String
            Get
                Return m_printGUID
            End Get
            Set(ByVal value As String)
                m_printGUID = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing: Nothing, "" or whitespace becomes Nothing and is dropped from the
        ''' payload.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_printGUID) Then
                m_printGUID = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing, so a sender's blank GUID is String.Empty again, with any whitespace
        ''' lost.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_printGUID Is Nothing Then
                m_printGUID = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A reply without printGUID yields String.Empty rather than Nothing once reading finishes.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_printGUID Is Nothing Then
                m_printGUID = String.Empty
            End If
        End Sub


    End Class

    <MessageContract(WrapperName:="ReceiveEvent.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ReceiveEvent.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
