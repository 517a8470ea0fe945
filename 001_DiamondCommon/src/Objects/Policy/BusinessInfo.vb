' Carries descriptive data about an insured business as a data contract: type and count figures,
' identifying and descriptive strings, and a start date. Every property setter hands the backing
' field, the new value and the contract member name to the inherited SetFieldValue instead of
' assigning directly. The constructor and three serialization callbacks keep the five string
' fields non-null in memory. Blank strings and an empty start date are turned into their omitted
' form only while the object is being written.
Imports System.Runtime.Serialization

Namespace Objects.Policy

    <Serializable()> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class BusinessInfo
        Inherits InsObject

        ''' <summary>
        ''' Only the strings are initialised here; the integers start at zero and m_DateStarted
        ''' keeps its default value.
        ''' </summary>
        Public Sub New()
            m_IdNumber = String.Empty
            m_DescriptionOfOperation = String.Empty
            m_State = String.Empty
            m_TypeDescription = String.Empty
            m_CreditBureauName = String.Empty
        End Sub

        ''' <summary>
        ''' Integer members use EmitDefaultValue False, so a value of zero is not written and reads
        ''' back as zero; after a round trip, zero and unset cannot be told apart.
        ''' </summary>
        <DataMember(Name:="BusinessTypeId", EmitDefaultValue:=False)> _
        Protected m_BusinessTypeId As Integer

        Public Property BusinessTypeId() As Integer
            Get
                Return m_BusinessTypeId
            End Get
            Set(ByVal value As Integer)
                ' The name passed is the DataMember name, which is also the property name; every
                ' setter in the file follows this pattern.
                SetFieldValue(Of Integer)(m_BusinessTypeId, value, "BusinessTypeId", True)
            End Set
        End Property

        <DataMember(Name:="YearsInBusiness", EmitDefaultValue:=False)> _
        Protected m_YearsInBusiness As Integer

        Public Property YearsInBusiness() As Integer
            Get
                Return m_YearsInBusiness
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_YearsInBusiness, value, "YearsInBusiness", True)
            End Set
        End Property

        <DataMember(Name:="IdNumber", EmitDefaultValue:=False)> _
        Protected m_IdNumber As String

        Public Property IdNumber() As String
            Get
                Return m_IdNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_IdNumber, value, "IdNumber", True)
            End Set
        End Property

        <DataMember(Name:="DescriptionOfOperation", EmitDefaultValue:=False)> _
        Protected m_DescriptionOfOperation As String

        Public Property DescriptionOfOperation() As String
            Get
                Return m_DescriptionOfOperation
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_DescriptionOfOperation, value, "DescriptionOfOperation", True)
            End Set
        End Property

        <DataMember(Name:="State", EmitDefaultValue:=False)> _
        Protected m_State As String

        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_State, value, "State", True)
            End Set
        End Property

        <DataMember(Name:="TypeDescription", EmitDefaultValue:=False)> _
        Protected m_TypeDescription As String

        Public Property TypeDescription() As String
            Get
                Return m_TypeDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TypeDescription, value, "TypeDescription", True)
            End Set
        End Property

        <DataMember(Name:="DateStarted", EmitDefaultValue:=False)> _
        Protected m_DateStarted As InsDateTime

        Public Property DateStarted() As InsDateTime
            Get
                Return m_DateStarted
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateStarted, value, "DateStarted", True)
            End Set
        End Property

        <DataMember(Name:="CreditBureauName", EmitDefaultValue:=False)> _
        Protected m_CreditBureauName As String

        Public Property CreditBureauName() As String
            Get
                Return m_CreditBureauName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CreditBureauName, value, "CreditBureauName", True)
            End Set
        End Property

        <DataMember(Name:="NumberOfManagers", EmitDefaultValue:=False)> _
        Protected m_NumberOfManagers As Integer

        Public Property NumberOfManagers() As Integer
            Get
                Return m_NumberOfManagers
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_NumberOfManagers, value, "NumberOfManagers", True)
            End Set
        End Property

#Region " Shadows Methods and Attributes "

#Region " BEGIN ALL STRING HEADER "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs before writing: each blank or whitespace-only string becomes Nothing so that
            ' EmitDefaultValue False leaves it out. For example, a State of " " is not written at
            ' all.
            If String.IsNullOrWhiteSpace(m_IdNumber) Then m_IdNumber = Nothing
            If String.IsNullOrWhiteSpace(m_DescriptionOfOperation) Then m_DescriptionOfOperation = Nothing
            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
            If String.IsNullOrWhiteSpace(m_TypeDescription) Then m_TypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_CreditBureauName) Then m_CreditBureauName = Nothing
            ' An empty start date is switched to InsDateTime's nothing state for the same purpose;
            ' the two callbacks below reverse this.
            If m_DateStarted.IsEmpty() Then
                m_DateStarted.SetToNothing()
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Runs after writing to undo the temporary Nothing values, so the live object is
            ' non-null again; a string that was only whitespace returns as String.Empty, not its
            ' original text.
            If m_IdNumber Is Nothing Then m_IdNumber = String.Empty
            If m_DescriptionOfOperation Is Nothing Then m_DescriptionOfOperation = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_TypeDescription Is Nothing Then m_TypeDescription = String.Empty
            If m_CreditBureauName Is Nothing Then m_CreditBureauName = String.Empty
            ' Reverses the start date change made before writing, so the live object again holds
            ' an empty date rather than a nothing one.
            If m_DateStarted.IsNothing() Then
                m_DateStarted.SetToEmpty()
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Deserialization does not run New, and members left out on the wire stay Nothing, so
            ' freshly read objects get the same restoration as the constructor and the post-write
            ' callback give.
            If m_IdNumber Is Nothing Then m_IdNumber = String.Empty
            If m_DescriptionOfOperation Is Nothing Then m_DescriptionOfOperation = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_TypeDescription Is Nothing Then m_TypeDescription = String.Empty
            If m_CreditBureauName Is Nothing Then m_CreditBureauName = String.Empty
            If m_DateStarted.IsNothing() Then
                m_DateStarted.SetToEmpty()
            End If
        End Sub

#End Region

#End Region

    End Class

End Namespace
