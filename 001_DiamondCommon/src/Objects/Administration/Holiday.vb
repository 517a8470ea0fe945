' Holds one holiday row keyed by holiday_id: its date, a description, and standard and bank
' holiday flags, exposed as a data contract. The date is an InsDateTime with separate empty and
' nothing states. The serialization callbacks swap these states, so an empty date is written in
' its nothing state and becomes empty again after writing or reading. This matches the
' blank-to-Nothing handling of Description.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "Holiday", "holiday_id", New String() {"holiday_id"})>
    <DataFieldMissing("pcadded_date")>
    Public Class Holiday
        Inherits InsTableObject

        <DataMember(Name:="HolidayId", EmitDefaultValue:=False), DataField("holiday_id")> Protected m_HolidayId As Int32
        <DataMember(Name:="HolidayDate", EmitDefaultValue:=False), DataField("holiday_date")> Protected m_HolidayDate As InsDateTime
        ''' <summary>
        ''' The String.Empty initializer covers objects made with New; for deserialized objects
        ''' OnDeserializedMethod supplies the empty string instead.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")> Protected m_Description As String = String.Empty
        ''' <summary>
        ''' Unlike the Protected fields above, the two flags are Private, so subclasses must change
        ''' them through the properties.
        ''' </summary>
        <DataMember(Name:="StandardHoliday", EmitDefaultValue:=False), DataField("is_standard_holiday")> Private m_StandardHoliday As Boolean
        <DataMember(Name:="BankHoliday", EmitDefaultValue:=False), DataField("is_bank_holiday")> Private m_BankHoliday As Boolean

#Region "Public"

        Public Sub New()
        End Sub

        Public Property HolidayId() As Int32
            Get
                Return m_HolidayId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_HolidayId, value, "HolidayId")
            End Set
        End Property

        Public Property HolidayDate() As InsDateTime
            Get
                Return m_HolidayDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_HolidayDate, value, "HolidayDate")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Description, value, "Description")
            End Set
        End Property

        Public Property StandardHoliday() As Boolean
            Get
                Return Me.m_StandardHoliday
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Me.m_StandardHoliday, value, "StandardHoliday")
            End Set
        End Property

        Public Property BankHoliday() As Boolean
            Get
                Return Me.m_BankHoliday
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Me.m_BankHoliday, value, "BankHoliday")
            End Set
        End Property

        ''' <summary>
        ''' Joins the date's string form and the description with one space. With an empty
        ''' description the result ends in a trailing space.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("{0} {1}", Me.HolidayDate, Me.Description)
        End Function

#End Region

#Region "Serialization Methods"

        ''' <summary>
        ''' Before writing, a blank description becomes Nothing and an empty date is switched to its
        ''' nothing state. OnSerializedMethod reverses both, so the live object keeps its empty
        ''' values.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If m_HolidayDate.IsEmpty Then m_HolidayDate.SetToNothing()
        End Sub

        <OnSerialized()> _
         Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_HolidayDate.IsNothing Then m_HolidayDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' After reading, a missing description becomes String.Empty and a date in the nothing
        ''' state is set to empty, the same states OnSerializedMethod restores after writing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_HolidayDate.IsNothing Then m_HolidayDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
