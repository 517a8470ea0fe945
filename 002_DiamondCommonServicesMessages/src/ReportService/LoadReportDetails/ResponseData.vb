' Holds the details returned for a report and defines the Request and Response wrappers for the
' LoadReportDetails operation. ResponseData carries three strings (Url, ReportPath, VirtualPath),
' two lists ParamNames and ParamValues, optional PDF bytes and a report server type. The three
' strings go through the same callback cycle as the request's ReportName: blank values are cleared
' before serialization so they are omitted, and Nothing is turned into String.Empty after
' serializing and after deserializing.
Imports Diamond.Common.Enums.Reports

Namespace ReportService.LoadReportDetails
    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits Objects.InsObject

        Public Sub New()
        End Sub

#Region " Properties "

        <Runtime.Serialization.DataMember(Name:="Url", EmitDefaultValue:=False)> _
        Private m_Url As String
        Public Property Url() As String
            Get
                Return m_Url
            End Get
            Set(ByVal value As String)
                m_Url = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ReportPath", EmitDefaultValue:=False)> _
        Private m_ReportPath As String
        Public Property ReportPath() As String
            Get
                Return m_ReportPath
            End Get
            Set(ByVal value As String)
                m_ReportPath = value
            End Set
        End Property

        ''' <summary>
        ''' ParamNames and ParamValues are separate lists, and nothing here ties their lengths or
        ''' order together, so a caller that pairs them by index must keep them aligned itself.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ParamNames", EmitDefaultValue:=False)> _
        Private m_ParamNames As List(Of String)
        Public Property ParamNames() As List(Of String)
            Get
                Return m_ParamNames
            End Get
            Set(ByVal value As List(Of String))
                m_ParamNames = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="ParamValues", EmitDefaultValue:=False)> _
        Private m_ParamValues As List(Of String)
        Public Property ParamValues() As List(Of String)
            Get
                Return m_ParamValues
            End Get
            Set(ByVal value As List(Of String))
                m_ParamValues = value
            End Set
        End Property

        ''' <summary>
        ''' PDF is stored and returned as the same array reference; Nothing is not emitted.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PDF", EmitDefaultValue:=False)> _
        Private m_PDF() As Byte
        Public Property PDF() As Byte()
            Get
                Return m_PDF
            End Get
            Set(ByVal value() As Byte)
                m_PDF = value
            End Set
        End Property

        <Runtime.Serialization.DataMember(Name:="VirtualPath", EmitDefaultValue:=False)> _
        Private m_VirtualPath As String
        Public Property VirtualPath() As String
            Get
                Return m_VirtualPath
            End Get
            Set(ByVal value As String)
                m_VirtualPath = value
            End Set
        End Property

        ''' <summary>
        ''' The = Nothing initializer gives the type's default value, which EmitDefaultValue False
        ''' leaves out of the message.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ReportServerTypeId", EmitDefaultValue:=False)> _
        Private m_ReportServerTypeId As ReportServerType = Nothing
        Public Property ReportServerTypeId() As ReportServerType
            Get
                Return m_ReportServerTypeId
            End Get
            Set(ByVal value As ReportServerType)
                m_ReportServerTypeId = value
            End Set
        End Property

#End Region

#Region " Serialization Methods "

        ''' <summary>
        ''' Each of Url, ReportPath and VirtualPath that is Nothing, empty or whitespace is set to
        ''' Nothing, so it is dropped from the serialized message.
        ''' </summary>
        <Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Url) Then
                m_Url = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ReportPath) Then
                m_ReportPath = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_VirtualPath) Then
                m_VirtualPath = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores the fields cleared in OnSerializingMethod to String.Empty once writing ends;
        ''' whitespace such as " " comes back as "" rather than as its original value.
        ''' </summary>
        <Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)

            If m_Url Is Nothing Then m_Url = String.Empty
            If m_ReportPath Is Nothing Then m_ReportPath = String.Empty
            If m_VirtualPath Is Nothing Then m_VirtualPath = String.Empty

        End Sub

        ''' <summary>
        ''' Strings missing from an incoming message stay Nothing after deserialization. This sets
        ''' them to String.Empty, so Url, ReportPath and VirtualPath are not Nothing once
        ''' deserialization completes.
        ''' </summary>
        <Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)

            If m_Url Is Nothing Then m_Url = String.Empty
            If m_ReportPath Is Nothing Then m_ReportPath = String.Empty
            If m_VirtualPath Is Nothing Then m_VirtualPath = String.Empty

        End Sub

#End Region

    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadReportDetails.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub

    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadReportDetails.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub

    End Class
End Namespace
