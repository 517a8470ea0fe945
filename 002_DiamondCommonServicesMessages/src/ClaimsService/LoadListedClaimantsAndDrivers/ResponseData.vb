' Defines a row type, DataItem, and a response that returns a collection of those rows. The
' serialization hooks on DataItem keep a blank Name or Type as Nothing while the object is
' written, so the member is left out of the message, and as an empty string in memory before and
' after. ResponseData registers DataItem as a known type. It exposes the rows through a read-only
' property that creates the collection on first read.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadListedClaimantsAndDrivers

  ''' <remarks>
  ''' Not persisted to any table. Used to populate a grid/combo box on the client.
  ''' </remarks>
  <Serializable()>
  <DataContract()>
  Public Class DataItem
    Inherits Objects.InsObject

#Region " Fields "

    ''' <summary>
    ''' Each field carries two names: a DataMember name for the message and a DataField attribute
    ''' with its own name. These differ for most fields (Number and Num, for example), so change
    ''' each one independently.
    ''' </summary>
    <DataMember(Name:="Number", EmitDefaultValue:=False)>
    <Attributes.DataField("Num")>
    Private m_Number As Integer

    <DataMember(Name:="Name", EmitDefaultValue:=False)>
    <Attributes.DataField("Name")>
    Private m_Name As String

    <DataMember(Name:="Type", EmitDefaultValue:=False)>
    <Attributes.DataField("Type")>
    Private m_Type As String

    <DataMember(Name:="ExcludedDscr", EmitDefaultValue:=False)>
    <Attributes.DataField("excluded_dscr")>
    Private m_ExcludedDscr As String

    <DataMember(Name:="DisplayAsExcluded", EmitDefaultValue:=False)>
    <Attributes.DataField("display_as_excluded")>
    Private m_DisplayAsExcluded As Boolean

#End Region 'Fields

#Region " Properties "

    Public Property Number() As Integer
      Get
        Return m_Number
      End Get
      Set(ByVal Value As Integer)
        m_Number = Value
      End Set
    End Property

    Public Property Name() As String
      Get
        ' The string getters replace Nothing with an empty string, so callers never see Nothing,
        ' even when the member was absent from the message.
        If m_Name Is Nothing Then m_Name = String.Empty
        Return m_Name
      End Get
      Set(ByVal Value As String)
        m_Name = Value
      End Set
    End Property

    Public Property Type() As String
      Get
        If m_Type Is Nothing Then m_Type = String.Empty
        Return m_Type
      End Get
      Set(ByVal Value As String)
        m_Type = Value
      End Set
    End Property

    Public Property ExcludedDscr() As String
      Get
        If m_ExcludedDscr Is Nothing Then m_ExcludedDscr = String.Empty
        Return m_ExcludedDscr
      End Get
      Set(ByVal Value As String)
        m_ExcludedDscr = Value
      End Set
    End Property

    Public Property DisplayAsExcluded() As Boolean
      Get
        Return m_DisplayAsExcluded
      End Get
      Set(ByVal Value As Boolean)
        m_DisplayAsExcluded = Value
      End Set
    End Property
#End Region 'Properties

#Region "Serialization Methods"
    ''' <summary>
    ''' Runs before the object is written. A Name or Type that is Nothing, empty or whitespace
    ''' becomes Nothing, so EmitDefaultValue False leaves it out; a Name of three spaces, for
    ''' example, is not sent at all. ExcludedDscr gets no such cleanup and is sent as it stands.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

      'clean empty data
      If String.IsNullOrWhiteSpace(m_Name) Then
        m_Name = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_Type) Then
        m_Type = Nothing
      End If

    End Sub

    ''' <summary>
    ''' Runs after writing and puts empty strings back in place of Nothing so the sender's object
    ''' keeps its non-Nothing values. A whitespace-only Name is now empty rather than its original
    ''' spaces.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

      'validate data
      If m_Name Is Nothing Then m_Name = String.Empty

      If m_Type Is Nothing Then m_Type = String.Empty

    End Sub

    ''' <summary>
    ''' After reading, a Name or Type that was absent from the message becomes an empty string,
    ''' matching what the sender held once writing finished.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

      'validate data
      If m_Name Is Nothing Then m_Name = String.Empty

      If m_Type Is Nothing Then m_Type = String.Empty

    End Sub

#End Region


  End Class

  ''' <summary>
  ''' KnownType registers DataItem with the serializer so that the collection items can be read
  ''' back.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(DataItem))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Fields "


    <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
    Private m_DataItems As Objects.InsCollection(Of DataItem)

#End Region 'Fields

#Region " Properties "

    ''' <summary>
    ''' This property is read-only: callers fill the collection through the getter, while the
    ''' serializer sets the field directly through its DataMember attribute. Because the collection
    ''' is created on first read, callers never get Nothing.
    ''' </summary>
    Public ReadOnly Property DataItems() As Objects.InsCollection(Of DataItem)
      Get
        If m_DataItems Is Nothing Then m_DataItems = New Objects.InsCollection(Of DataItem)
        Return m_DataItems
      End Get
    End Property

#End Region 'Properties

#Region "Serialization Methods"

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub
#End Region 'Serialization Methods


  End Class

End Namespace
