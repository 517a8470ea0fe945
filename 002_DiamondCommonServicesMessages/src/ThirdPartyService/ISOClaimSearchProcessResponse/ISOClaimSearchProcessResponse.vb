' Defines the messages for handing an XML string to the service; the response payload adds no
' members of its own. The request's three serialization callbacks work together. Blank XML is left
' off the wire, while the in-memory value is an empty string rather than Nothing after either side
' of serialization.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ISOClaimSearchProcessResponse
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="XmlData", EmitDefaultValue:=False)>
        Private m_XmlData As String

        Public Property XmlData() As String
            Get
                Return m_XmlData
            End Get
            Set(ByVal value As String)
                m_XmlData = value
            End Set
        End Property

        '***********************************************************************
        '* Serialization Callback Methods
        '***********************************************************************
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Turning blank text into Nothing lets EmitDefaultValue drop the element; for example,
            ' "  " becomes Nothing here and is not sent.
            If String.IsNullOrWhiteSpace(m_XmlData) Then
                m_XmlData = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This puts the field back to an empty string once writing is done. A whitespace-only
            ' value like "  " therefore ends as "", not as its original text.
            If m_XmlData Is Nothing Then
                m_XmlData = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' An absent element leaves the field Nothing, because deserialization does not run a
            ' constructor; this step makes the getter return "" instead.
            If m_XmlData Is Nothing Then
                m_XmlData = String.Empty
            End If
        End Sub
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        '***********************************************************************
        '* Serialization Callback Methods
        '***********************************************************************
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="ISOClaimSearchProcessResponse.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ISOClaimSearchProcessResponse.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
