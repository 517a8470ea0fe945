' Groups seven sections into one serializable data contract object derived from InsObject: inquiry
' identification, a subject list, policy, risk, mailing, former and mortgage. Each section sits in
' a private field that gets a value only when it is deserialized, set, or first read. The property
' getters create a blank instance on demand, so callers never receive Nothing, and the setters go
' through the base class SetFieldValue. IsEmpty reads the fields directly. Children exposes the
' same sections as named getter/setter pairs, built once and cached.
Option Strict On

Imports System.Runtime.Serialization
Imports Newtonsoft.Json

Namespace Objects.ThirdParty

    <Serializable> _
    <KnownType(GetType(AddressLocationInformation))> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Partial Public Class ClueProperty
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue False, a section left as Nothing is left out of the output, and an
        ''' absent section stays Nothing after deserialization until its property is read.
        ''' </summary>
        <DataMember(Name:="InquirySection", EmitDefaultValue:=False)>
        Private m_InquirySection As InquiryIdentificationSection

        <DataMember(Name:="PolicySection", EmitDefaultValue:=False)>
        Private m_PolicySection As PolicyInformationSection

        <DataMember(Name:="RiskSection", EmitDefaultValue:=False)>
        Private m_RiskSection As RiskAddress

        <DataMember(Name:="MailingSection", EmitDefaultValue:=False)>
        Private m_MailingSection As MailingAddress

        <DataMember(Name:="FormerSection", EmitDefaultValue:=False)>
        Private m_FormerSection As FormerAddress

        <DataMember(Name:="MortgageSection", EmitDefaultValue:=False)>
        Private m_MortgageSection As MortgageSection

        ''' <summary>
        ''' Reads fields rather than properties, so the check creates no sections. A Nothing section
        ''' counts as empty, and the first section holding data returns False.
        ''' </summary>
        Public Function IsEmpty() As Boolean
            If m_InquirySection IsNot Nothing AndAlso Not m_InquirySection.IsEmpty() Then
                Return False
            ElseIf m_SubjectSection IsNot Nothing AndAlso m_SubjectSection.Count > 0 Then
                Return False
            ElseIf m_PolicySection IsNot Nothing AndAlso Not m_PolicySection.IsEmpty() Then
                Return False
            ElseIf m_RiskSection IsNot Nothing AndAlso Not m_RiskSection.IsEmpty() Then
                Return False
            ElseIf m_MailingSection IsNot Nothing AndAlso Not m_MailingSection.IsEmpty() Then
                Return False
            ElseIf m_FormerSection IsNot Nothing AndAlso Not m_FormerSection.IsEmpty() Then
                Return False
            ElseIf m_MortgageSection IsNot Nothing AndAlso Not m_MortgageSection.IsEmpty() Then
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' Shadows hides the base member of the same name instead of overriding it, so code holding
        ''' this object as its base type reaches the base member.
        ''' </summary>
        Public Shadows Property InquirySection() As InquiryIdentificationSection
            Get
                ' On the first read of a missing section, a blank instance is stored in the field.
                ' Later reads return that same object, and from then on the section is no longer
                ' omitted when serialized.
                If m_InquirySection Is Nothing Then
                    m_InquirySection = New InquiryIdentificationSection()

                    ' ResetIsChanged runs on the blank instance before any caller sees it. The
                    ' SubjectSection getter skips this step for its collection.
                    m_InquirySection.ResetIsChanged()
                End If

                Return m_InquirySection
            End Get
            Set(value As InquiryIdentificationSection)
                ' The field is passed by reference, together with its name, to SetFieldValue
                ' instead of being assigned directly.
                SetFieldValue(m_InquirySection, value, "InquirySection", False)
            End Set
        End Property
        ''' <summary>
        ''' Declared Protected, unlike the other section fields, so derived classes can reach the
        ''' subject list directly.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SubjectSection", EmitDefaultValue:=False)>
        Protected m_SubjectSection As InsCollection(Of PropSubjectIdentification)

        Public Shadows Property SubjectSection() As InsCollection(Of PropSubjectIdentification)
            Get
                If m_SubjectSection Is Nothing Then
                    m_SubjectSection = New InsCollection(Of PropSubjectIdentification)()
                End If

                Return m_SubjectSection
            End Get
            Set(value As InsCollection(Of PropSubjectIdentification))
                SetFieldValue(m_SubjectSection, value, "SubjectSection", False)
            End Set
        End Property

        Public Shadows Property PolicySection() As PolicyInformationSection
            Get
                If m_PolicySection Is Nothing Then
                    m_PolicySection = New PolicyInformationSection()

                    m_PolicySection.ResetIsChanged()
                End If

                Return m_PolicySection
            End Get
            Set(value As PolicyInformationSection)
                SetFieldValue(m_PolicySection, value, "PolicySection", False)
            End Set
        End Property

        Public Shadows Property RiskSection() As RiskAddress
            Get
                If m_RiskSection Is Nothing Then
                    m_RiskSection = New RiskAddress()

                    m_RiskSection.ResetIsChanged()
                End If

                Return m_RiskSection
            End Get
            Set(value As RiskAddress)
                SetFieldValue(m_RiskSection, value, "RiskSection", False)
            End Set
        End Property

        Public Shadows Property MailingSection() As MailingAddress
            Get
                If m_MailingSection Is Nothing Then
                    m_MailingSection = New MailingAddress()

                    m_MailingSection.ResetIsChanged()
                End If

                Return m_MailingSection
            End Get
            Set(value As MailingAddress)
                SetFieldValue(m_MailingSection, value, "MailingSection", False)
            End Set
        End Property

        Public Shadows Property FormerSection() As FormerAddress
            Get
                If m_FormerSection Is Nothing Then
                    m_FormerSection = New FormerAddress()

                    m_FormerSection.ResetIsChanged()
                End If

                Return m_FormerSection
            End Get
            Set(value As FormerAddress)
                SetFieldValue(m_FormerSection, value, "FormerSection", False)
            End Set
        End Property

        Public Shadows Property MortgageSection() As MortgageSection
            Get
                If m_MortgageSection Is Nothing Then
                    m_MortgageSection = New MortgageSection()

                    m_MortgageSection.ResetIsChanged()
                End If

                Return m_MortgageSection
            End Get
            Set(value As MortgageSection)
                SetFieldValue(m_MortgageSection, value, "MortgageSection", False)
            End Set
        End Property

        ''' <summary>
        ''' Gets all child objects that are of type InsObject.  
        ''' The primary use is for metadata validation
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built on first read and cached. It is constructed from MyBase.Children and then
                ' given one named entry per section.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ClueProperty)(MyBase.Children)

                    ' Each getter and setter goes through the public property, so reading a child
                    ' through this list creates a missing section.
                    m_Children.Add(Of InquiryIdentificationSection)("InquirySection", Function(x) x.InquirySection, Sub(x, y) x.InquirySection = y)
                    m_Children.Add(Of InsCollection(Of PropSubjectIdentification))("SubjectSection", Function(x) x.SubjectSection, Sub(x, y) x.SubjectSection = y)
                    m_Children.Add(Of PolicyInformationSection)("PolicySection", Function(x) x.PolicySection, Sub(x, y) x.PolicySection = y)
                    m_Children.Add(Of RiskAddress)("RiskSection", Function(x) x.RiskSection, Sub(x, y) x.RiskSection = y)
                    m_Children.Add(Of MailingAddress)("MailingSection", Function(x) x.MailingSection, Sub(x, y) x.MailingSection = y)
                    m_Children.Add(Of FormerAddress)("FormerSection", Function(x) x.FormerSection, Sub(x, y) x.FormerSection = y)
                    m_Children.Add(Of MortgageSection)("MortgageSection", Function(x) x.MortgageSection, Sub(x, y) x.MortgageSection = y)

                End If

                Return m_Children
            End Get
        End Property
        ''' <summary>
        ''' The cache is neither binary-serialized nor a data member, so it is Nothing after
        ''' deserialization and is rebuilt on the next read of Children.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of ClueProperty)

        ''' <summary>
        ''' The serializer invokes these hooks around writing and after reading; their bodies are
        ''' empty, so they leave the data unchanged.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub

    End Class

End Namespace
