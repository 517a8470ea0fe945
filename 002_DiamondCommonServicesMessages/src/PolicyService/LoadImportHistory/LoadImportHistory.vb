Imports Diamond.Common.Objects.ScheduleImportExport
Namespace PolicyService.LoadImportHistory
    ''' <summary>
    ''' Wrapper name fixes the outer element of the request message; RequestBase is closed over
    ''' RequestData, which carries the payload.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadImportHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a PolicyId of 0 is left out of the message and the receiver
        ''' reads 0. Name pins the wire name, so the field can be renamed safely but changing Name
        ''' breaks callers.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PolicyId")> _
        Private m_PolicyId As Integer

        ''' <summary>
        ''' Same rule as PolicyId: an image number of 0 is omitted and reads back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")> _
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' Zero values are omitted and read back as zero.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ImportExportType")> _
        Private m_ImportExportType As Integer

        ''' <summary>
        ''' The serializer reads and writes the private fields directly, so logic added to these
        ''' setters would not run during deserialization.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property ImportExportType() As Integer
            Get
                Return m_ImportExportType
            End Get
            Set(ByVal value As Integer)
                m_ImportExportType = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wrapper name fixes the outer element of the reply; ResponseBase is closed over ResponseData.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadImportHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is omitted from the message. An empty collection is still written.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="ImportHistories")> _
        Private m_ImportHistories As Diamond.Common.Objects.InsCollection(Of ImportHistory)

        Public Property ImportHistories() As Diamond.Common.Objects.InsCollection(Of ImportHistory)
            Get
                ' This creates an empty collection on first read, so callers never get Nothing,
                ' even when the response omitted the element. Reading it before serialization has
                ' a side effect: the empty collection is no longer Nothing, so it gets written.
                If m_ImportHistories Is Nothing Then m_ImportHistories = New Diamond.Common.Objects.InsCollection(Of ImportHistory)
                Return m_ImportHistories
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of ImportHistory))
                ' Nothing is accepted here. The getter replaces it with an empty collection on the
                ' next read.
                m_ImportHistories = value
            End Set
        End Property
    End Class
End Namespace
