' Holds the initial values a client receives for an end-of-period run: a period type, a collection
' of Configuration items, three flags about rolling the system date, the current and next system
' dates, a text message and two last-day flags. Every field is a data member with EmitDefaultValue
' set to False, so a False flag, a zero period type, a default Date and a Nothing collection or
' message are left out of the serialized form and read back as the type's default. The three
' serialization callbacks work as a set around Message, so it is sent only when it has text and is
' not Nothing after either a serialization pass or deserialization.
Imports Diamond.Common.Objects.EndOfPeriod
Imports Diamond.Common.Enums.EndOfPeriod
Imports System.Runtime.Serialization

Namespace EOPProcessService.LoadInitializationData
    ''' <summary>
    ''' KnownType lets the serializer resolve the Configuration items held in the Configurations
    ''' collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Configuration))>
    Public Class ProcessesInitializationData
        Inherits Objects.InsObject

#Region " Private Instance Fields "

        <DataMember(Name:="PeriodTypeId", EmitDefaultValue:=False)>
        Private m_PeriodTypeId As PeriodType
        ''' <summary>
        ''' Instances built with New start with an empty collection, and an empty collection is
        ''' still written; only a collection set to Nothing is omitted.
        ''' </summary>
        <DataMember(Name:="Configurations", EmitDefaultValue:=False)>
        Private m_Configurations As Objects.InsCollection(Of Configuration) = New Objects.InsCollection(Of Configuration)
        <DataMember(Name:="PresetRollSystemDate", EmitDefaultValue:=False)>
        Private m_PresetRollSystemDate As Boolean
        <DataMember(Name:="ShowRollSystemDate", EmitDefaultValue:=False)>
        Private m_ShowRollSystemDate As Boolean
        <DataMember(Name:="AutoRollSystemDate", EmitDefaultValue:=False)>
        Private m_AutoRollSystemDate As Boolean
        ''' <summary>
        ''' For both dates, a value left unset equals the Date type's default and is therefore
        ''' omitted rather than sent.
        ''' </summary>
        <DataMember(Name:="CurrentSystemDate", EmitDefaultValue:=False)>
        Private m_CurrentSystemDate As Date
        <DataMember(Name:="NextSystemDate", EmitDefaultValue:=False)>
        Private m_NextSystemDate As Date
        <DataMember(Name:="Message", EmitDefaultValue:=False)>
        Private m_Message As String
        <DataMember(Name:="IsLastDayofMonth", EmitDefaultValue:=False)>
        Private m_IsLastDayofMonth As Boolean
        <DataMember(Name:="IsLastDayofYear", EmitDefaultValue:=False)>
        Private m_IsLastDayofYear As Boolean

#End Region

#Region " Public Instance Properties "

        Public Property PeriodTypeId() As PeriodType
            Get
                Return m_PeriodTypeId
            End Get
            Set(value As PeriodType)
                m_PeriodTypeId = value
            End Set
        End Property
        Public Property Configurations() As Objects.InsCollection(Of Configuration)
            Get
                Return m_Configurations
            End Get
            Set(value As Objects.InsCollection(Of Configuration))
                m_Configurations = value
            End Set
        End Property
        Public Property PresetRollSystemDate() As Boolean
            Get
                Return m_PresetRollSystemDate
            End Get
            Set(value As Boolean)
                m_PresetRollSystemDate = value
            End Set
        End Property
        Public Property ShowRollSystemDate() As Boolean
            Get
                Return m_ShowRollSystemDate
            End Get
            Set(value As Boolean)
                m_ShowRollSystemDate = value
            End Set
        End Property
        Public Property AutoRollSystemDate() As Boolean
            Get
                Return m_AutoRollSystemDate
            End Get
            Set(value As Boolean)
                m_AutoRollSystemDate = value
            End Set
        End Property
        Public Property CurrentSystemDate() As Date
            Get
                Return m_CurrentSystemDate
            End Get
            Set(value As Date)
                m_CurrentSystemDate = value
            End Set
        End Property
        Public Property NextSystemDate() As Date
            Get
                Return m_NextSystemDate
            End Get
            Set(value As Date)
                m_NextSystemDate = value
            End Set
        End Property
        Public Property Message() As String
            Get
                Return m_Message
            End Get
            Set(value As String)
                m_Message = value
            End Set
        End Property
        Public Property IsLastDayofMonth() As Boolean
            Get
                Return m_IsLastDayofMonth
            End Get
            Set(value As Boolean)
                m_IsLastDayofMonth = value
            End Set
        End Property
        Public Property IsLastDayofYear() As Boolean
            Get
                Return m_IsLastDayofYear
            End Get
            Set(value As Boolean)
                m_IsLastDayofYear = value
            End Set
        End Property



#End Region

#Region " Serialization "

        ''' <summary>
        ''' Turns a blank or whitespace-only message into Nothing so EmitDefaultValue drops it; for
        ''' example, a message of three spaces is not sent at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Message) Then m_Message = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing and sets Message to an empty string whenever it is Nothing, so a
        ''' message of three spaces is left as an empty string afterward, not as its old text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Message Is Nothing Then m_Message = String.Empty
        End Sub
        ''' <summary>
        ''' A message missing from the incoming data deserializes as Nothing; this turns it into an
        ''' empty string so readers need no null check.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Message Is Nothing Then m_Message = String.Empty
        End Sub

#End Region

    End Class

End Namespace
