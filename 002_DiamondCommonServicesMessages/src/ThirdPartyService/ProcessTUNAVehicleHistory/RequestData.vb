' Carries the inputs for processing a TUNA vehicle history: raw incoming text, an XML text, a
' policy id, an image number and a transmission id. The serializer works on the private fields and
' omits any field at its default value. The callbacks cover only IncomingDataRaw: blank text is
' sent as absent. Afterwards, and after reading, that field holds an empty string. IncomingDataXML
' is not normalized and may come back as Nothing.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.TransUnionVehicleHistory

Namespace ThirdPartyService.ProcessTUNAVehicleHistory
    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        <Runtime.Serialization.DataMember(Name:="IncomingDataRaw", EmitDefaultValue:=False)>
        Private m_IncomingDataRaw As String
        ''' <summary>
        ''' Not touched by the callbacks. Nothing is omitted and reads back as Nothing, while an
        ''' empty string is written and kept.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="IncomingDataXML", EmitDefaultValue:=False)>
        Private m_IncomingDataXML As String
        <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        <Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        ''' <summary>
        ''' A TransmissionId of 0 is omitted and reads back as 0, so 0 means unset on the wire.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="TransmissionId", EmitDefaultValue:=False)>
        Private m_TransmissionId As Integer

        Public Property IncomingDataRaw As String
            Get
                Return m_IncomingDataRaw
            End Get
            Set(value As String)
                m_IncomingDataRaw = value
            End Set
        End Property

        Public Property IncomingDataXML As String
            Get
                Return m_IncomingDataXML
            End Get
            Set(value As String)
                m_IncomingDataXML = value
            End Set
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Corresponds to the ImageNum of the date on which to consider the "current" data as of.
        ''' Occasionally, we need to go with an older image if the impact of endorsement changes
        ''' requires us to void-rewrite and it should be checked as of the older active image.
        ''' </summary>
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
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

        ''' <summary>
        ''' Example: "  " becomes Nothing here, so EmitDefaultValue leaves the IncomingDataRaw
        ''' element out.
        ''' </summary>
        <Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_IncomingDataRaw) Then
                Me.m_IncomingDataRaw = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores an empty string after writing so the sender's object never keeps Nothing. Any
        ''' original whitespace is lost.
        ''' </summary>
        <Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
            If Me.m_IncomingDataRaw Is Nothing Then
                Me.m_IncomingDataRaw = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' The serializer skips constructors, so a missing element leaves the field Nothing. This
        ''' step replaces it with an empty string for readers.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
            If Me.m_IncomingDataRaw Is Nothing Then
                Me.m_IncomingDataRaw = String.Empty
            End If
        End Sub

    End Class
End Namespace
