' Mirrors the GatherCLUEAuto messages member for member, differing only in namespace and wrapper
' names. The request gives a date range as two strings, a company id and a CreateFile flag, and
' the response returns one ClueReportFile. The request's callbacks hide blank dates from the
' serializer and then restore String.Empty on both the sending and the receiving object. The
' response getter builds an empty file whenever none is held, so the property never yields
' Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.GatherCLUEPropRecords
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' String.Empty here covers only instances made with New. Received instances get their
        ''' empty strings from OnDeserializedMethod instead.
        ''' </summary>
        <DataMember(Name:="BeginningDate", EmitDefaultValue:=False)>
        Private m_BeginningDate As String = String.Empty

        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Private m_EndDate As String = String.Empty

        ''' <summary>
        ''' With EmitDefaultValue off, a CompanyId of 0 is not sent and the receiver sees 0.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        ''' <summary>
        ''' False is never written, so the service cannot tell a False flag from an absent one.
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
            ' Blank or whitespace-only dates become Nothing so that EmitDefaultValue:=False drops
            ' them. For example, a BeginningDate of " " yields a message with an EndDate element
            ' but no BeginningDate element.
            If String.IsNullOrWhiteSpace(m_BeginningDate) Then m_BeginningDate = Nothing
            If String.IsNullOrWhiteSpace(m_EndDate) Then m_EndDate = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Undoes the Nothing set by OnSerializingMethod once the message has been written, so
            ' later reads on the sender see String.Empty.
            If IsNothing(m_BeginningDate) Then m_BeginningDate = String.Empty
            If IsNothing(m_EndDate) Then m_EndDate = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Gives the receiver String.Empty for any date that was missing from the message,
            ' because the serializer runs no initializers.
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
        ''' Creates and stores a new ClueReportFile when the field is Nothing. Any read makes the
        ''' member non-Nothing, so the file is then always serialized.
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

    <MessageContract(WrapperName:="GatherCLUEPropRecords.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GatherCLUEPropRecords.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
