' Defines the request and response messages for loading a policy's suspense payments. RequestData
' carries one policy number and uses serialization callbacks so the field is not Nothing in memory
' but is left off the wire when blank. ResponseData returns a SuspenseAccountCash collection, and
' Request and Response wrap both in message contracts.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting
Imports System.ServiceModel

Namespace AccountingService.LoadSuspensePaymentsForPolicy
<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' The serializer reads and writes this field directly rather than the property, so the
    ''' callbacks below act on the field; with EmitDefaultValue off, a Nothing value is not written.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="PolicyNum")> Private m_PolicyNum As String
    Public Property PolicyNum() As String
        Get
            If m_PolicyNum Is Nothing Then
                m_PolicyNum = String.Empty
            End If
            Return m_PolicyNum
        End Get
        Set(value As String)
            m_PolicyNum = value
        End Set
    End Property

    ''' <summary>
    ''' Blank or whitespace-only numbers become Nothing so they are omitted; for example "  " sends
    ''' no element and, after the OnSerialized step, is left as an empty string on the sender.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_PolicyNum) Then
            m_PolicyNum = Nothing
        End If
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_PolicyNum Is Nothing Then
            m_PolicyNum = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' A missing element leaves the field Nothing after deserialization, so this puts back the
    ''' empty string the getter also guarantees.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_PolicyNum Is Nothing Then
            m_PolicyNum = String.Empty
        End If
    End Sub
End Class

<DataContract()> _
<KnownType(GetType(SuspenseAccountCash))> _
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(EmitDefaultValue:=False, Name:="SuspensePayments")> Private m_SuspensePayments As InsCollection(Of SuspenseAccountCash)
    ''' <summary>
    ''' The getter creates an empty collection on first read, but the serializer uses the field, so
    ''' a collection never read is sent as no element.
    ''' </summary>
    Public Property SuspensePayments() As InsCollection(Of SuspenseAccountCash)
        Get
            If m_SuspensePayments Is Nothing Then
                m_SuspensePayments = New InsCollection(Of SuspenseAccountCash)
            End If
            Return m_SuspensePayments
        End Get
        Set(value As InsCollection(Of SuspenseAccountCash))
            m_SuspensePayments = value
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

<MessageContract(WrapperName:="LoadSuspensePaymentsForPolicy.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="LoadSuspensePaymentsForPolicy.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
