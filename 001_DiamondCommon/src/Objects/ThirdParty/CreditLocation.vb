' Pairs an inquiry identification section with a single subject identification section as a
' serializable data contract derived from InsObject. Getters create and cache a blank section on
' first read, and setters go through SetFieldValue. IsEmpty and Children follow the same patterns
' as ClueProperty.
Option Strict On

Imports System.Runtime.Serialization


Namespace Objects.ThirdParty

    <Serializable> _
    <KnownType(GetType(PersonalIdentification))> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CreditLocation
        Inherits InsObject

        <DataMember(Name:="InquirySection", EmitDefaultValue:=False)>
        Private m_InquirySection As InquiryIdentificationSection

        <DataMember(Name:="SubjectSection", EmitDefaultValue:=False)>
        Private m_SubjectSection As NCFSubjectIdentification

        ''' <summary>
        ''' Returns True only when both sections are Nothing or report IsEmpty. The fields are read
        ''' directly, so the check creates nothing.
        ''' </summary>
        Public Function IsEmpty() As Boolean

            If m_InquirySection IsNot Nothing AndAlso Not m_InquirySection.IsEmpty() Then
                Return False
            ElseIf m_SubjectSection IsNot Nothing AndAlso Not m_SubjectSection.IsEmpty() Then
                Return False
            End If

            Return True
        End Function

        Public Shadows Property InquirySection() As InquiryIdentificationSection
            Get
                If m_InquirySection Is Nothing Then
                    m_InquirySection = New InquiryIdentificationSection()

                    m_InquirySection.ResetIsChanged()
                End If

                Return m_InquirySection
            End Get
            Set(value As InquiryIdentificationSection)
                SetFieldValue(m_InquirySection, value, "InquirySection", False)
            End Set
        End Property

        Public Shadows Property SubjectSection() As NCFSubjectIdentification
            Get
                If m_SubjectSection Is Nothing Then
                    ' The subject here is a single object rather than a collection, so it gets the
                    ' same ResetIsChanged call as the inquiry section.
                    m_SubjectSection = New NCFSubjectIdentification()

                    m_SubjectSection.ResetIsChanged()
                End If

                Return m_SubjectSection
            End Get
            Set(value As NCFSubjectIdentification)
                SetFieldValue(m_SubjectSection, value, "SubjectSection", False)
            End Set
        End Property

        ''' <summary>
        ''' Gets all child objects that are of type InsObject.  
        ''' The primary use is for metadata validation
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once and cached from MyBase.Children. Reading through either entry creates
                ' a missing section via the property getter.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of CreditLocation)(MyBase.Children)

                    m_Children.Add(Of InquiryIdentificationSection)("InquirySection", Function(x) x.InquirySection, Sub(x, y) x.InquirySection = y)
                    m_Children.Add(Of NCFSubjectIdentification)("SubjectSection", Function(x) x.SubjectSection, Sub(x, y) x.SubjectSection = y)

                End If

                Return m_Children
            End Get
        End Property
        ''' <summary>
        ''' Kept out of serialization, so it is rebuilt on first access after deserialization.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of CreditLocation)

    End Class

End Namespace
