' Passes an untyped payload to the service and returns an untyped result plus a success flag. Both
' payload members are declared as Object, so the serializer decides what to write from the runtime
' type of the assigned value. Their getters put a bare Object in place of Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.CopartProcessLotUpdates

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Because the declared type is Object, any concrete value assigned here must be a type the
        ''' serializer can resolve at runtime, or writing the message fails.
        ''' </summary>
        <DataMember(Name:="CopartRequestObject", EmitDefaultValue:=False)> _
        Private m_CopartRequestObject As Object
        Public Property CopartRequestObject As Object
            Get
                ' A fresh bare Object stands in for Nothing, so callers never get a null. The
                ' placeholder carries no data, yet once read it is sent as a non-default member.
                If m_CopartRequestObject Is Nothing Then
                    m_CopartRequestObject = New Object
                End If
                Return m_CopartRequestObject
            End Get
            Set(ByVal value As Object)
                m_CopartRequestObject = value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="CopartResponseObject", EmitDefaultValue:=False)> _
        Private m_CopartResponseObject As Object
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property CopartResponseObject As Object
            Get
                If m_CopartResponseObject Is Nothing Then
                    m_CopartResponseObject = New Object
                End If
                Return m_CopartResponseObject
            End Get
            Set(ByVal value As Object)
                m_CopartResponseObject = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default and is not written, so a receiver reads False both on failure and
        ''' when the flag was never set.
        ''' </summary>
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="CopartProcessLotUpdates.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CopartProcessLotUpdates.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
