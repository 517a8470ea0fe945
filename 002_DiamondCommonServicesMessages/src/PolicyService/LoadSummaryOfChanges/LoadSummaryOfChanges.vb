' Defines the request and response message types for loading a policy's summary of changes over a
' WCF service. The request carries a policy id and an image number, and the response carries a
' collection of endorsement changes. Request and Response wrap these data classes in named message
' contracts through the generic base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Xml.Serialization

Namespace PolicyService.LoadSummaryOfChanges

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' EmitDefaultValue is off, so a PolicyId or image number of 0 is left out of the message and
    ''' reads back as 0.
    ''' </summary>
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer
    <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)>
    Private m_PolicyImageNumber As Integer


    Public Property PolicyId As Integer
        Get
            Return m_PolicyId
        End Get
        Set(value As Integer)
            m_PolicyId = value
        End Set
    End Property
    Public Property PolicyImageNumber As Integer
        Get
            Return m_PolicyImageNumber
        End Get
        Set(value As Integer)
            m_PolicyImageNumber = value
        End Set
    End Property
End Class

<DataContract()>
<KnownType(GetType(Transactions.EndorsementChange))> _
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="Items", EmitDefaultValue:=False)>
    Private m_Items As InsCollection(Of Transactions.EndorsementChange)

    Public ReadOnly Property Items As InsCollection(Of Transactions.EndorsementChange)
        Get
            ' Deserialization does not run constructors, and the list may be absent from the
            ' message, so the getter creates the collection on first read and callers never
            ' receive Nothing.
            If m_Items Is Nothing Then m_Items = New InsCollection(Of Transactions.EndorsementChange)()
            Return m_Items
        End Get
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

    End Sub
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

    End Sub
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

    End Sub
End Class

<MessageContract(WrapperName:="LoadSummaryOfChanges.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="LoadSummaryOfChanges.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class



End Namespace
