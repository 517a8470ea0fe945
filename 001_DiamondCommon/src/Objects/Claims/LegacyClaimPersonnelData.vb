Imports System.Runtime.Serialization

Namespace Objects.Claims
    ''' <summary>
    ''' Each role pairs a LegacyUser with a Send...Task flag, and nothing here keeps the two
    ''' consistent. On the wire they are not adjacent, because members go out in ordinal Name order:
    ''' Assistant, InsideAdjuster, LegalStaff, OutsideAdjuster, SIUAdjuster, SalvageAdjuster, the
    ''' eight Send flags, SubrogationAdjuster, Supervisor.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="LegacyClaimPersonnelData")>
    Public Class LegacyClaimPersonnelData

        ''' <summary>
        ''' Because Name is given explicitly, renaming the field or property keeps the element name.
        ''' Changing a Name string changes both the element and its place in the ordinal order:
        ''' Supervisor comes last, since at the third character b (0x62) in SubrogationAdjuster
        ''' sorts below p (0x70). The class is also marked Serializable, so formatters that use that
        ''' attribute store the field under its own name, m_Supervisor.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Supervisor")>
        Protected m_Supervisor As LegacyUser
        ''' <summary>
        ''' The serializer reads and writes the field directly, not this property, so a message with
        ''' no Supervisor element deserializes with the field left Nothing until the first Get.
        ''' Assigning Nothing is accepted, and the next Get replaces it with a new empty user.
        ''' </summary>
        Public Property Supervisor() As LegacyUser
            Get
                ' This property never returns Nothing. An unassigned role reads as a user with
                ' empty strings and zero enums, and after that read it is written out as an
                ' element.
                If m_Supervisor Is Nothing Then m_Supervisor = New LegacyUser
                ' The stored instance itself is returned, so setting a member on the result, for
                ' example Supervisor.SomeValue = x, changes this record rather than a copy.
                Return m_Supervisor
            End Get
            Set(ByVal value As LegacyUser)
                ' The reference is stored as given. Nothing checks it or updates
                ' SendSupervisorTask, so the caller's object stays shared with this record.
                m_Supervisor = value
            End Set
        End Property

        ''' <summary>
        ''' False is not written, and an absent element reads back as False. A receiver therefore
        ''' cannot tell an unset flag from an explicit False; the same holds for every Send flag
        ''' below.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SendSupervisorTask")>
        Protected m_SendSupervisorTask As Boolean
        ''' <summary>
        ''' This flag can be True while Supervisor was never assigned. A reader then sees the flag
        ''' with no Supervisor element, or with an empty one if something read the getter before
        ''' serialization.
        ''' </summary>
        Public Property SendSupervisorTask() As Boolean
            Get
                Return m_SendSupervisorTask
            End Get
            Set(ByVal value As Boolean)
                m_SendSupervisorTask = value
            End Set
        End Property


        <DataMember(EmitDefaultValue:=False, Name:="Assistant")>
        Protected m_Assistant As LegacyUser
        ''' <summary>
        ''' Assistant uses the same lazy pattern as Supervisor. It is written first of all members
        ''' because A is the lowest leading letter among the Names.
        ''' </summary>
        Public Property Assistant() As LegacyUser
            Get
                If m_Assistant Is Nothing Then m_Assistant = New LegacyUser
                Return m_Assistant
            End Get
            Set(ByVal value As LegacyUser)
                m_Assistant = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="SendAssistantTask")>
        Protected m_SendAssistantTask As Boolean
        ''' <summary>
        ''' The setter stores the value as given and does not check whether Assistant holds a real
        ''' user.
        ''' </summary>
        Public Property SendAssistantTask() As Boolean
            Get
                Return m_SendAssistantTask
            End Get
            Set(ByVal value As Boolean)
                m_SendAssistantTask = value
            End Set
        End Property


        <DataMember(EmitDefaultValue:=False, Name:="LegalStaff")>
        Protected m_LegalStaff As LegacyUser
        Public Property LegalStaff() As LegacyUser
            Get
                If m_LegalStaff Is Nothing Then m_LegalStaff = New LegacyUser
                Return m_LegalStaff
            End Get
            Set(ByVal value As LegacyUser)
                m_LegalStaff = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="SendLegalStaffTask")>
        Protected m_SendLegalStaffTask As Boolean
        Public Property SendLegalStaffTask() As Boolean
            Get
                Return m_SendLegalStaffTask
            End Get
            Set(ByVal value As Boolean)
                m_SendLegalStaffTask = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="InsideAdjuster")>
        Protected m_InsideAdjuster As LegacyUser
        Public Property InsideAdjuster() As LegacyUser
            Get
                If m_InsideAdjuster Is Nothing Then m_InsideAdjuster = New LegacyUser
                Return m_InsideAdjuster
            End Get
            Set(ByVal value As LegacyUser)
                m_InsideAdjuster = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="SendInsideAdjusterTask")>
        Protected m_SendInsideAdjusterTask As Boolean
        Public Property SendInsideAdjusterTask() As Boolean
            Get
                Return m_SendInsideAdjusterTask
            End Get
            Set(ByVal value As Boolean)
                m_SendInsideAdjusterTask = value
            End Set
        End Property

        ''' <summary>
        ''' O falls between L and S, so OutsideAdjuster is written before every member whose Name
        ''' begins with S.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="OutsideAdjuster")>
        Protected m_OutsideAdjuster As LegacyUser
        Public Property OutsideAdjuster() As LegacyUser
            Get
                If m_OutsideAdjuster Is Nothing Then m_OutsideAdjuster = New LegacyUser
                Return m_OutsideAdjuster
            End Get
            Set(ByVal value As LegacyUser)
                m_OutsideAdjuster = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="SendOutsideAdjusterTask")>
        Protected m_SendOutsideAdjusterTask As Boolean
        Public Property SendOutsideAdjusterTask() As Boolean
            Get
                Return m_SendOutsideAdjusterTask
            End Get
            Set(ByVal value As Boolean)
                m_SendOutsideAdjusterTask = value
            End Set
        End Property

        ''' <summary>
        ''' SubrogationAdjuster follows all eight Send flags. At the second character, e (0x65) in
        ''' Send sorts below u (0x75).
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SubrogationAdjuster")>
        Protected m_SubrogationAdjuster As LegacyUser
        Public Property SubrogationAdjuster() As LegacyUser
            Get
                If m_SubrogationAdjuster Is Nothing Then m_SubrogationAdjuster = New LegacyUser
                Return m_SubrogationAdjuster
            End Get
            Set(ByVal value As LegacyUser)
                m_SubrogationAdjuster = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="SendSubrogationAdjusterTask")>
        Protected m_SendSubrogationAdjusterTask As Boolean
        Public Property SendSubrogationAdjusterTask() As Boolean
            Get
                Return m_SendSubrogationAdjusterTask
            End Get
            Set(ByVal value As Boolean)
                m_SendSubrogationAdjusterTask = value
            End Set
        End Property

        ''' <summary>
        ''' SIUAdjuster precedes SalvageAdjuster and every Send flag. Its second character is
        ''' uppercase I (0x49), which sorts below any lowercase letter, such as a (0x61).
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SIUAdjuster")>
        Protected m_SIUAdjuster As LegacyUser
        Public Property SIUAdjuster() As LegacyUser
            Get
                If m_SIUAdjuster Is Nothing Then m_SIUAdjuster = New LegacyUser
                Return m_SIUAdjuster
            End Get
            Set(ByVal value As LegacyUser)
                m_SIUAdjuster = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="SendSIUAdjusterTask")>
        Protected m_SendSIUAdjusterTask As Boolean
        Public Property SendSIUAdjusterTask() As Boolean
            Get
                Return m_SendSIUAdjusterTask
            End Get
            Set(ByVal value As Boolean)
                m_SendSIUAdjusterTask = value
            End Set
        End Property

        ''' <summary>
        ''' Its second character, a, places SalvageAdjuster after SIUAdjuster but ahead of the Send
        ''' flags, whose second character is e.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SalvageAdjuster")>
        Protected m_SalvageAdjuster As LegacyUser
        Public Property SalvageAdjuster() As LegacyUser
            Get
                If m_SalvageAdjuster Is Nothing Then m_SalvageAdjuster = New LegacyUser
                Return m_SalvageAdjuster
            End Get
            Set(ByVal value As LegacyUser)
                m_SalvageAdjuster = value
            End Set
        End Property

        ''' <summary>
        ''' On the wire this flag sits between SendSIUAdjusterTask and SendSubrogationAdjusterTask.
        ''' When all eight flags are False, the message carries no Send element at all.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SendSalvageAdjusterTask")>
        Protected m_SendSalvageAdjusterTask As Boolean
        Public Property SendSalvageAdjusterTask() As Boolean
            Get
                Return m_SendSalvageAdjusterTask
            End Get
            Set(ByVal value As Boolean)
                m_SendSalvageAdjusterTask = value
            End Set
        End Property

    End Class
End Namespace
