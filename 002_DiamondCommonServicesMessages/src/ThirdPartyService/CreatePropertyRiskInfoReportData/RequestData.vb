' Carries the inputs for building a property risk report: an interface type, a policy id, an image
' number and raw incoming text. The serializer reads and writes the private fields directly. The
' three callbacks keep the raw text consistent across a round trip. Before writing, blank text
' becomes Nothing so its element is left out. After writing and after reading, Nothing becomes an
' empty string, so IncomingDataRaw returns an empty string rather than Nothing.
Imports System.Xml.Serialization
Imports Diamond.Common.Enums.Interface
Imports System.Runtime.Serialization

Namespace ThirdPartyService.CreatePropertyRiskInfoReportData
    <DataContract>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
    <KnownType(GetType(Diamond.Common.Enums.Interface.InterfaceType))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, an interface type whose underlying value is 0 is not written,
        ''' and the reader sees 0 again.
        ''' </summary>
        <DataMember(Name:="InterfaceTypeId", EmitDefaultValue:=False)>
        Private m_InterfaceTypeId As Diamond.Common.Enums.Interface.InterfaceType
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        ''' <summary>
        ''' Travels under the element name IncomingDataXml, not IncomingDataRaw, so a peer must use
        ''' that wire name.
        ''' </summary>
        <DataMember(Name:="IncomingDataXml", EmitDefaultValue:=False)>
        Private m_IncomingDataRaw As String

        Property InterfaceTypeId As Diamond.Common.Enums.Interface.InterfaceType
            Get
                Return m_InterfaceTypeId
            End Get
            Set(value As Diamond.Common.Enums.Interface.InterfaceType)
                m_InterfaceTypeId = value
            End Set
        End Property

        Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Property IncomingDataRaw As String
            Get
                Return m_IncomingDataRaw
            End Get
            Set(value As String)
                m_IncomingDataRaw = value
            End Set
        End Property

        ''' <summary>
        ''' Example: "   " becomes Nothing here, is left out of the output, and is then set to an
        ''' empty string, so the original spaces are not kept.
        ''' </summary>
        <Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_IncomingDataRaw) Then
                Me.m_IncomingDataRaw = Nothing
            End If
        End Sub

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
