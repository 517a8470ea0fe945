' Updates the export status of a print item identified by a GUID string, and returns a Success
' flag and an xml string. Both payloads handle their one string member the same way. OnSerializing
' turns blank text into Nothing so EmitDefaultValue drops it, and OnSerialized puts String.Empty
' back on the sending object. OnDeserialized turns a missing value into String.Empty, so once any
' of these callbacks has run, the string is not Nothing.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PrintingService.UpdatePrintExportStatus

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Held as a String, not a Guid, so this contract applies no format check.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PrintGUID")>
        Private m_PrintGUID As String

        Public Property PrintGUID As String
            Get
                Return Me.m_PrintGUID
            End Get
            Set(ByVal value As String)
                Me.m_PrintGUID = value
            End Set
        End Property

        ''' <summary>
        ''' The status and export ids are Integers. A value of 0 for either is omitted and read back
        ''' as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ExportStatusId")>
        Private m_ExportStatusId As Integer

        Public Property ExportStatusId As Integer
            Get
                Return Me.m_ExportStatusId
            End Get
            Set(ByVal value As Integer)
                Me.m_ExportStatusId = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="CompanySpecificExportId")>
        Private m_CompanySpecificExportId As Integer

        Public Property CompanySpecificExportId As Integer
            Get
                Return Me.m_CompanySpecificExportId
            End Get
            Set(ByVal value As Integer)
                Me.m_CompanySpecificExportId = value
            End Set
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' Example: a PrintGUID of three spaces is turned into Nothing here, so the element is not
        ''' written at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_PrintGUID) Then
                Me.m_PrintGUID = Nothing
            End If
        End Sub

        ''' <summary>
        ''' This runs after writing and puts String.Empty back. The sender's object then holds an
        ''' empty string, not the original spaces.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_PrintGUID Is Nothing Then
                Me.m_PrintGUID = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A message without PrintGUID leaves the field Nothing after reading; this replaces it
        ''' with String.Empty so callers never see Nothing.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_PrintGUID Is Nothing Then
                Me.m_PrintGUID = String.Empty
            End If
        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        ''' <summary>
        ''' The wire name is fixed by Name:="xml", so renaming the property or field would not
        ''' change the element name.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="xml")>
        Private m_xml As String

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        Public Property xml As String
            Get
                Return Me.m_xml
            End Get
            Set(ByVal value As String)
                Me.m_xml = value
            End Set
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' This applies the same blank-to-Nothing step as the request: whitespace-only xml is
        ''' dropped from the message.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_xml) Then
                Me.m_xml = Nothing
            End If
        End Sub

        ''' <summary>
        ''' String.Empty is restored after writing, but whitespace-only text is not brought back.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_xml Is Nothing Then
                Me.m_xml = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' An absent xml element becomes String.Empty, so readers need no Nothing check.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_xml Is Nothing Then
                Me.m_xml = String.Empty
            End If
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="UpdatePrintExportStatus.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="UpdatePrintExportStatus.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
