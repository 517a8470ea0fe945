' Message types for listing jobs: the request adds no fields, and the reply holds a collection of
' lightweight DataItem rows with id, description, list id and job type text. Each DataItem
' normalizes its two strings around serialization, so blank text is not written to the message.
' After deserialization and after each write, those strings hold String.Empty instead of Nothing.
' The reply's collection is created on first read of DataItems, so that property never returns
' Nothing.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace ScheduleRunnerService.LoadJobList

    ''' <summary>
    ''' Adds no members, so the request body carries only what RequestDataBase defines.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    ''' <summary>
    ''' One row of the job list. DataMember gives each field its wire name, and DataField tags pair
    ''' it with a lowercase name such as serviceprocessjob_id.
    ''' </summary>
    <DataContract()> _
    Public Class DataItem
        Inherits Objects.InsObject

        <DataMember(Name:="ServiceProcessJobId", EmitDefaultValue:=False), DataField("serviceprocessjob_id")> Private m_ServiceProcessJobId As Integer
        Public Property ServiceProcessJobId() As Integer
            Get
                Return m_ServiceProcessJobId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessJobId = value
            End Set
        End Property

        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("description")> Private m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        <DataMember(Name:="ServiceProcessListId", EmitDefaultValue:=False), DataField("serviceprocesslist_id")> Private m_ServiceProcessListId As Integer
        Public Property ServiceProcessListId() As Integer
            Get
                Return m_ServiceProcessListId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessListId = value
            End Set
        End Property

        <DataMember(Name:="JobTypeDscr", EmitDefaultValue:=False), DataField("jobtypedscr")> Private m_JobTypeDscr As String
        Public Property JobTypeDscr() As String
            Get
                Return m_JobTypeDscr
            End Get
            Set(ByVal value As String)
                m_JobTypeDscr = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing: any Description or JobTypeDscr that is Nothing, empty or
        ''' whitespace-only becomes Nothing, which EmitDefaultValue False then omits. For example, a
        ''' Description of three spaces is not sent at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_JobTypeDscr) Then
                m_JobTypeDscr = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and swaps Nothing back to String.Empty on the sending object. A value
        ''' that was three spaces before serializing is now "" rather than its former text.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_JobTypeDscr Is Nothing Then
                m_JobTypeDscr = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A string omitted from the message arrives as Nothing; this turns it into String.Empty so
        ''' readers of Description and JobTypeDscr need no null check.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_JobTypeDscr Is Nothing Then
                m_JobTypeDscr = String.Empty
            End If
        End Sub
    End Class


    <DataContract(), KnownType(GetType(DataItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Reached only through DataItems, which creates an empty collection on first access. Once
        ''' the getter has run the field is no longer Nothing, so an empty collection is written
        ''' rather than omitted.
        ''' </summary>
        <DataMember(Name:="DataItems", EmitDefaultValue:=False)> Private m_DataItems As Objects.InsCollection(Of DataItem)
        Public ReadOnly Property DataItems() As Objects.InsCollection(Of DataItem)
            Get
                If m_DataItems Is Nothing Then
                    m_DataItems = New Objects.InsCollection(Of DataItem)
                End If
                Return m_DataItems
            End Get
        End Property

        ''' <summary>
        ''' All three callbacks are empty; DataItems relies on its lazy getter, not a
        ''' deserialization hook, to avoid returning Nothing.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadJobList.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadJobList.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
