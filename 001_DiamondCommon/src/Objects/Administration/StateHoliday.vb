Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

    ''' <summary>
    ''' StateHoliday object.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "StateHoliday", "", "state_id", "holiday_date")> _
    <DataFieldMissing("added_date")> _
    Public Class StateHoliday : Inherits InsTableObject

#Region " Class Member Declarations "

        <DataField("state_id")> _
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Protected m_StateId As Int32
        ''' <summary>
        ''' There is no id column; the state id and holiday date are the columns the DataTable
        ''' attribute names, so both must be set before the row can be identified.
        ''' </summary>
        <DataField("holiday_date")> _
        <DataMember(Name:="HolidayDate", EmitDefaultValue:=False)> _
        Protected m_HolidayDate As InsDateTime

#End Region

#Region " Class Property Declarations "

        ''' <summary>
        ''' Gets/Sets the State ID.
        ''' </summary>
        ''' <remarks>
        ''' The StateId corresponds the the 
        ''' state that contains the holiday that is being used in
        ''' the object.
        ''' </remarks>
        Public Property StateId() As Int32
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Me.m_StateId, Value, "StateId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets/Sets the Holiday Date.
        ''' </summary>
        ''' <remarks>
        ''' The HolidayDate is the date that is being set by the state
        ''' as a holiday date that is not processing any type of insurance
        ''' that are held with in the Diamond system.
        ''' </remarks>
        Public Property HolidayDate() As InsDateTime
            Get
                Return Me.m_HolidayDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Me.m_HolidayDate, Value, "HolidayDate", True)
            End Set
        End Property

#End Region

#Region " Class Method Declarations "

        ''' <exclude />
        Public Overrides Function ToString() As String

            ' The date is formatted with its own ToString, and the format leaves a trailing space
            ' after it.
            Return String.Format("StateId {0}; Holiday: {1} ", Me.StateId, Me.HolidayDate)

        End Function

        ''' <summary>
        ''' This runs before any member is written, so the switch to the nothing state is what goes
        ''' into the message.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            'NOTE: This won't know if it is supposed to be empty or if it is nothing, so this
            'is making the assumption that empty is acceptable for this object. This will bypass the NOT NULL
            'constraint in the db, so if this needs to be nothing rather than empty, the program will need
            'to set the HolidayDate to nothing rather than set it as a blank.
            If Me.m_HolidayDate.IsEmpty Then
                Me.m_HolidayDate.SetToNothing()
            End If

        End Sub

        ''' <summary>
        ''' This runs after writing on the same instance, so the sender ends with the value it had
        ''' before serializing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            'This is making the assumption that empty is more correct than nothing because
            'if was ever set to nothing, it was only during serialization and should be returned
            'to empty rather than nothing at this point as the client will expect it to be empty.
            If Me.m_HolidayDate.IsNothing Then
                Me.m_HolidayDate.SetToEmpty()
            End If

        End Sub

        ''' <summary>
        ''' This runs only after every member has been read, so it also covers a date that was left
        ''' out of the message.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            'This is making the assumption that empty is more correct than nothing because
            'DateTime isn't a reference object or a value object, so deserializing it will
            'set it to nothing which won't be correct. This will set it to empty so that it
            'should be better representing the object on the client side.
            If Me.m_HolidayDate.IsNothing Then
                Me.m_HolidayDate.SetToEmpty()
            End If

        End Sub

#End Region

    End Class

End Namespace
