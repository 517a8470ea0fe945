' Requests CLUE auto records for a date range given as two strings, plus a company id and a
' CreateFile flag, and returns a single ClueReportFile. RequestData's callbacks form a cycle
' around each serialization pass. OnSerializing turns blank date strings into Nothing so
' EmitDefaultValue:=False leaves them out, and OnSerialized puts String.Empty back. OnDeserialized
' does the same on the receiving side. The response's File getter creates an empty file on its
' first read, so the property never yields Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.GatherCLUEAutoRecords
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' The dates are plain strings: this class neither parses nor format-checks them, and any
        ''' non-blank text goes over the wire as given.
        ''' </summary>
        <DataMember(Name:="BeginningDate", EmitDefaultValue:=False)>
        Private m_BeginningDate As String = String.Empty

        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Private m_EndDate As String = String.Empty

        ''' <summary>
        ''' A CompanyId of 0 is omitted and read back as 0.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        ''' <summary>
        ''' Only True is written, because False is the omitted default.
        ''' </summary>
        <DataMember(Name:="CreateFile", EmitDefaultValue:=False)>
        Private m_CreateFile As Boolean

#End Region
#Region " Public Properties "

        Public Property BeginningDate() As String
            Get
                Return m_BeginningDate
            End Get
            Set(value As String)
                m_BeginningDate = value
            End Set
        End Property

        Public Property EndDate() As String
            Get
                Return m_EndDate
            End Get
            Set(value As String)
                m_EndDate = value
            End Set
        End Property
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property CreateFile() As Boolean
            Get
                Return m_CreateFile
            End Get
            Set(value As Boolean)
                m_CreateFile = value
            End Set
        End Property


#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a BeginningDate of "" and an EndDate of "  " both become Nothing, so the
            ' message carries neither date element, while any non-blank value is written
            ' unchanged. Each date is checked on its own.
            If String.IsNullOrWhiteSpace(m_BeginningDate) Then m_BeginningDate = Nothing
            If String.IsNullOrWhiteSpace(m_EndDate) Then m_EndDate = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing so the sender's object returns to non-Nothing strings. A
            ' whitespace-only date ends up as String.Empty rather than its original text.
            If IsNothing(m_BeginningDate) Then m_BeginningDate = String.Empty
            If IsNothing(m_EndDate) Then m_EndDate = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialized instances skip field initializers, so an omitted date would otherwise
            ' stay Nothing. This step restores String.Empty.
            If IsNothing(m_BeginningDate) Then m_BeginningDate = String.Empty
            If IsNothing(m_EndDate) Then m_EndDate = String.Empty
        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="File", EmitDefaultValue:=False)>
        Private m_File As Objects.ThirdParty.ClueReportFile

#End Region
#Region " Constructors "
#End Region
#Region " Public Properties "

        ''' <summary>
        ''' Creates the file lazily on read. If the file is read before the response is serialized,
        ''' an empty ClueReportFile is sent instead of the member being omitted.
        ''' </summary>
        Public Property File() As Objects.ThirdParty.ClueReportFile
            Get
                If IsNothing(m_File) Then
                    m_File = New Objects.ThirdParty.ClueReportFile()
                End If
                Return m_File
            End Get
            Set(value As Objects.ThirdParty.ClueReportFile)
                m_File = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    <MessageContract(WrapperName:="GatherCLUEAutoRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GatherCLUEAutoRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
