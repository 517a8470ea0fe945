' Defines the PrintInvoice service messages: a response that carries a success flag and an array
' of print GUID strings, and request and response wrappers built on the shared generic bases. The
' response's serialization callbacks keep an empty array off the wire, yet leave a non-null array
' on both the sender and the receiver.
Imports System.ServiceModel
Imports System.Runtime.Serialization


Namespace BillingService.PrintInvoice

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        <DataMember(Name:="printGUIDs", EmitDefaultValue:=False)>
        Private m_printGUIDs As String()

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property printGUIDs() As String()
            Get
                Return m_printGUIDs
            End Get
            Set(value As String())
                m_printGUIDs = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before the serializer writes this object. It swaps an empty array for Nothing, so
        ''' EmitDefaultValue:=False drops the printGUIDs element entirely.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If m_printGUIDs IsNot Nothing AndAlso m_printGUIDs.Count = 0 Then
                ' if the printGUIDs property contains no elements, don't serialize anything
                m_printGUIDs = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing, so the sender's object holds an empty array again. An array that was
        ''' already Nothing before serializing also comes back as an empty one.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_printGUIDs Is Nothing Then
                ' replace the null property with an empty one for consistency
                '   remember - the OnSerializing sub ensures a non-null property is
                '   only serialized if it has data.
                m_printGUIDs = New String() {}
            End If
        End Sub

        ''' <summary>
        ''' If the element was absent on the wire, the field is still Nothing here, and this turns
        ''' it into an empty array. For example, a sent {} arrives as {}.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_printGUIDs Is Nothing Then m_printGUIDs = New String() {}
        End Sub
    End Class

    <MessageContract(WrapperName:="PrintInvoice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="PrintInvoice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
