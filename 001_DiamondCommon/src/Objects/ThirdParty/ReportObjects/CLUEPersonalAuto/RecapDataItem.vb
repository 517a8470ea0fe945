' Defines two data-contract types for CLUE personal auto reports: a recap item that adds four
' string fields to DataItem, and a vehicle that holds one raw data line on InsObject. Setters
' route each change through the inherited SetFieldValue. Both types share one serialization
' pattern. Blank or whitespace fields become Nothing just before writing so that
' EmitDefaultValue:=False omits them. They then revert to String.Empty after writing and after
' reading, so callers see empty strings rather than Nothing.
#Region " Imports "

Imports System
Imports System.Runtime.Serialization

#End Region

Namespace Objects.ThirdParty.ReportObjects.CLUEPersonalAuto

    <Serializable(), DataContract(
        Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RecapDataItem : Inherits DataItem

#Region " Private Variables "

        ''' <summary>
        ''' Fields start as String.Empty, and the serialization callbacks below keep them from being
        ''' Nothing outside a write.
        ''' </summary>
        <DataMember(name:="Subject", EmitDefaultValue:=False)> Private m_Subject As String = String.Empty
        <DataMember(name:="Vehicle", EmitDefaultValue:=False)> Private m_Vehicle As String = String.Empty
        <DataMember(name:="PRC", EmitDefaultValue:=False)> Private m_PRC As String = String.Empty
        <DataMember(name:="ADD", EmitDefaultValue:=False)> Private m_ADD As String = String.Empty

#End Region

#Region " Properties "
        Public Property Subject() As String
            Get
                Return m_Subject
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_Subject, Value, "Subject", True)
            End Set
        End Property
        Public Property Vehicle() As String
            Get
                Return m_Vehicle
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_Vehicle, Value, "Vehicle", True)
            End Set
        End Property
        Public Property PRC() As String
            Get
                Return m_PRC
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_PRC, Value, "PRC", True)
            End Set
        End Property
        Public Property ADD() As String
            Get
                Return m_ADD
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_ADD, Value, "ADD", True)
            End Set
        End Property
#End Region

#Region " Serialization "
        ''' <summary>
        ''' Runs before the object is written; for example, a Subject of "   " becomes Nothing and
        ''' its element is skipped.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Subject) Then m_Subject = Nothing
            If String.IsNullOrWhiteSpace(m_Vehicle) Then m_Vehicle = Nothing
            If String.IsNullOrWhiteSpace(m_PRC) Then m_PRC = Nothing
            If String.IsNullOrWhiteSpace(m_ADD) Then m_ADD = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing to undo the Nothing values, so a whitespace-only value such as "   "
        ''' now reads back as String.Empty rather than its original text.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Subject Is Nothing Then m_Subject = String.Empty
            If m_Vehicle Is Nothing Then m_Vehicle = String.Empty
            If m_PRC Is Nothing Then m_PRC = String.Empty
            If m_ADD Is Nothing Then m_ADD = String.Empty
        End Sub

        ''' <summary>
        ''' DataContractSerializer does not run field initializers when reading, so members absent
        ''' from the input stay Nothing until they are reset here.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Subject Is Nothing Then m_Subject = String.Empty
            If m_Vehicle Is Nothing Then m_Vehicle = String.Empty
            If m_PRC Is Nothing Then m_PRC = String.Empty
            If m_ADD Is Nothing Then m_ADD = String.Empty
        End Sub

#End Region

    End Class


    ''' -----------------------------------------------------------------------------
    ''' 
    ''' <summary>
    ''' Defines the Third Party Report request object of "Vehicle" XML elements.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <Serializable(),
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0",
                 Name:="ThirdPartyReportObjectsCLUEPersonalAutoVehicle")>
    Public Class Vehicle : Inherits InsObject

#Region " Private Variables "

        ''' <summary>
        ''' The contract name ThirdPartyReportObjectsCLUEPersonalAutoVehicle, set on the class,
        ''' replaces the default name Vehicle in serialized output; this field is its only member.
        ''' </summary>
        <DataMember(name:="DataLine", EmitDefaultValue:=False)> Private m_DataLine As String = String.Empty
#End Region


#Region " Properties "

        Public Property DataLine() As String
            Get
                Return m_DataLine
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_DataLine, Value, "DataLine", True)
            End Set
        End Property

#End Region


#Region " Serialization "


#Region " OnSerializing "

        ''' <summary>
        ''' Uses the same blank-to-Nothing step as the recap item, so an all-whitespace DataLine is
        ''' left out of the output.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_DataLine) Then m_DataLine = Nothing

        End Sub

#End Region

#Region " OnSerialized "

        ''' <summary>
        ''' Restores String.Empty after writing; a whitespace-only line that was cleared stays
        ''' empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_DataLine Is Nothing Then m_DataLine = String.Empty

        End Sub

#End Region

#Region " OnDeserialized "

        ''' <summary>
        ''' Covers input where the DataLine element was omitted, because initializers are skipped on
        ''' read.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_DataLine Is Nothing Then m_DataLine = String.Empty

        End Sub

#End Region

#End Region

    End Class

End Namespace
