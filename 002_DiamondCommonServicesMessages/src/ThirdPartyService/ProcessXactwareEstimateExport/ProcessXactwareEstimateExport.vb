' Declares the request and response payloads for processing an Xactware estimate export, with the
' same message-contract wrapping as the other third-party calls. Both data classes keep their
' string fields non-Nothing in memory but send blank strings as absent: OnSerializing turns null
' or whitespace strings into Nothing so EmitDefaultValue drops them, OnSerialized puts
' String.Empty back afterwards, and OnDeserialized fills String.Empty for any element the message
' lacked. The zip file bytes are not part of this normalization and may be Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.ProcessXactwareEstimateExport

#Region "Request Classes"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Member Variables"

        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> _
        Private m_ImportXML As String
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> _
        Private m_ExportXML As String
        <DataMember(Name:="ZipFile", EmitDefaultValue:=False)> _
        Private m_ZipFile As Byte()
        <DataMember(Name:="ZipFileName", EmitDefaultValue:=False)> _
        Private m_ZipFileName As String

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Starting the strings as String.Empty only covers objects built in code;
        ''' DataContractSerializer skips constructors, which is why OnDeserialized repeats these
        ''' defaults.
        ''' </summary>
        Public Sub New()
            m_ImportXML = String.Empty
            m_ExportXML = String.Empty
            m_ZipFileName = String.Empty
        End Sub

#End Region

#Region "Public Properties"

        Public Property ImportXML As String
            Get
                Return m_ImportXML
            End Get
            Set(ByVal value As String)
                m_ImportXML = value
            End Set
        End Property

        Public Property ExportXML As String
            Get
                Return m_ExportXML
            End Get
            Set(ByVal value As String)
                m_ExportXML = value
            End Set
        End Property

        Public Property ZipFile As Byte()
            Get
                Return m_ZipFile
            End Get
            Set(ByVal value As Byte())
                m_ZipFile = value
            End Set
        End Property

        Public Property ZipFileName As String
            Get
                Return m_ZipFileName
            End Get
            Set(ByVal value As String)
                m_ZipFileName = value
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Runs just before the fields are written; a whitespace-only value such as three spaces
        ''' becomes Nothing here, so it is not sent at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_ImportXML) Then
                m_ImportXML = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ExportXML) Then
                m_ExportXML = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ZipFileName) Then
                m_ZipFileName = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after writing and restores String.Empty so the sender's object never reads Nothing;
        ''' a whitespace-only value such as three spaces comes back as String.Empty, not as the
        ''' original text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If

            If m_ExportXML Is Nothing Then
                m_ExportXML = String.Empty
            End If

            If m_ZipFileName Is Nothing Then
                m_ZipFileName = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' A request missing ImportXML, ExportXML or ZipFileName arrives with those fields Nothing
        ''' because no constructor runs; this sets them to String.Empty to match a constructed
        ''' object.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_ImportXML Is Nothing Then
                m_ImportXML = String.Empty
            End If

            If m_ExportXML Is Nothing Then
                m_ExportXML = String.Empty
            End If

            If m_ZipFileName Is Nothing Then
                m_ZipFileName = String.Empty
            End If

        End Sub

#End Region

    End Class

#End Region

#Region "Response Classes"

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Member Variables"

        <DataMember(Name:="ErrorCode", EmitDefaultValue:=False)>
        Private m_ErrorCode As String
        <DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
        Private m_ErrorDescription As String

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Empty strings by default, so ErrorCode and ErrorDescription read as String.Empty when no
        ''' error was set.
        ''' </summary>
        Public Sub New()
            m_ErrorCode = String.Empty
            m_ErrorDescription = String.Empty
        End Sub

#End Region

#Region "Public Properties"

        Public Property ErrorCode As String
            Get
                Return m_ErrorCode
            End Get
            Set(ByVal value As String)
                m_ErrorCode = value
            End Set
        End Property

        Public Property ErrorDescription As String
            Get
                Return m_ErrorDescription
            End Get
            Set(ByVal value As String)
                m_ErrorDescription = value
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Same blank-to-Nothing step as the request: an empty or whitespace error code or
        ''' description is left out of the response message.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_ErrorCode) Then
                m_ErrorCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ErrorDescription) Then
                m_ErrorDescription = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing so the sender's object keeps non-Nothing strings
        ''' after serialization.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_ErrorCode Is Nothing Then
                m_ErrorCode = String.Empty
            End If

            If m_ErrorDescription Is Nothing Then
                m_ErrorDescription = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' A response without error elements, for example one where neither was set, deserializes
        ''' with both properties as String.Empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_ErrorCode Is Nothing Then
                m_ErrorCode = String.Empty
            End If

            If m_ErrorDescription Is Nothing Then
                m_ErrorDescription = String.Empty
            End If

        End Sub

#End Region

    End Class

#End Region

    <MessageContract(WrapperName:="ProcessXactwareEstimateExport.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ProcessXactwareEstimateExport.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
