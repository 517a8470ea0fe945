' Carries raw incoming report text, a transmission id and a full policy image to the
' ProcessTransUnionRVPDriverSearch call. The private fields are serialized directly, each omitted
' at its default. The callbacks send blank IncomingDataRaw text as absent. After writing and after
' reading, that field holds an empty string instead of Nothing.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.TransUnionRVPDriverSearch

Namespace ThirdPartyService.ProcessTransUnionRVPDriverSearch
    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <Runtime.Serialization.DataMember(Name:="IncomingDataRaw", EmitDefaultValue:=False)>
        Private m_IncomingDataRaw As String
        ''' <summary>
        ''' A TransmissionId of 0 is not written and reads back as 0, so 0 and unset look alike.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="TransmissionId", EmitDefaultValue:=False)>
        Private m_TransmissionId As Integer
        <Runtime.Serialization.DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image

        Public Property IncomingDataRaw As String
            Get
                Return m_IncomingDataRaw
            End Get
            Set(value As String)
                m_IncomingDataRaw = value
            End Set
        End Property

        Public Property TransmissionId As Integer
            Get
                Return m_TransmissionId
            End Get
            Set(value As Integer)
                m_TransmissionId = value
            End Set
        End Property

        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing. Turning blank text into Nothing lets EmitDefaultValue drop the
        ''' element, e.g. " " is not sent.
        ''' </summary>
        <Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_IncomingDataRaw) Then
                Me.m_IncomingDataRaw = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts an empty string back after writing, so the sender's object still returns an empty
        ''' string, not Nothing.
        ''' </summary>
        <Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
            If Me.m_IncomingDataRaw Is Nothing Then
                Me.m_IncomingDataRaw = String.Empty
            End If
        End Sub

        <Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
            If Me.m_IncomingDataRaw Is Nothing Then
                Me.m_IncomingDataRaw = String.Empty
            End If
        End Sub
    End Class
End Namespace
