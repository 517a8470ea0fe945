Imports Diamond.Common.Objects.ThirdParty
Imports System.Xml.Serialization

Namespace ThirdPartyService.ProcessVeriskIIXMVR
    <Runtime.Serialization.DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The wire name is IncomingDataXml while the field and property say Raw. Changing Name
        ''' breaks callers; renaming the field does not.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="IncomingDataXml", EmitDefaultValue:=False)>
        Private m_IncomingDataRaw As String
        ''' <summary>
        ''' PolicyId and PolicyImageNum of 0 are not written and are read back as 0.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        <Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        Public Property IncomingDataRaw As String
            Get
                Return m_IncomingDataRaw
            End Get
            Set(value As String)
                m_IncomingDataRaw = value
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

        ''' <summary>
        ''' Whitespace-only data becomes Nothing so the element is dropped. For example, " " arrives
        ''' as an empty string.
        ''' </summary>
        <Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_IncomingDataRaw) Then
                Me.m_IncomingDataRaw = Nothing
            End If
        End Sub

        ''' <summary>
        ''' After writing, the sender's copy reads as empty rather than Nothing. An original
        ''' whitespace value is not restored.
        ''' </summary>
        <Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
            If Me.m_IncomingDataRaw Is Nothing Then
                Me.m_IncomingDataRaw = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A missing element leaves the field Nothing, so the receiver always gets at least an
        ''' empty string.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
            If Me.m_IncomingDataRaw Is Nothing Then
                Me.m_IncomingDataRaw = String.Empty
            End If
        End Sub

    End Class
End Namespace
