' Bundles an inquiry section and a subject section into one serializable object. Each section is
' created on first read and is exposed to generic code through the Children registry. IsEmpty
' checks the stored fields rather than the properties, so asking whether the object is empty never
' creates a section.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    ''' <summary>
    ''' Base class for any Credit transactions. 
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(PersonalIdentification))>
    <Serializable()>
    Public Class CreditVehicle
        Inherits InsObject


#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Methods "
        ''' <summary>
        ''' Returns False as soon as either stored section exists and reports itself non-empty. When
        ''' both fields are Nothing, the result is True. A section that was created only by reading
        ''' its property counts as empty whenever its own IsEmpty says so.
        ''' </summary>
        Public Function IsEmpty() As Boolean

            If m_InquirySection IsNot Nothing AndAlso Not m_InquirySection.IsEmpty Then
                Return False
            ElseIf m_SubjectSection IsNot Nothing AndAlso Not m_SubjectSection.IsEmpty Then
                Return False
            Else
                Return True
            End If

        End Function
#End Region

#Region "Data Elements"

        ''' <summary>
        ''' Omitted from output while Nothing, which stays true until the property is read or set.
        ''' </summary>
        <DataMember([Name]:="InquirySection", EmitDefaultValue:=False)>
        Private m_InquirySection As InquiryIdentificationSection

        <DataMember([Name]:="SubjectSection", EmitDefaultValue:=False)>
        Private m_SubjectSection As NCFSubjectIdentification

#End Region

#Region "Properties"

        Public Property InquirySection() As InquiryIdentificationSection
            Get
                If m_InquirySection Is Nothing Then
                    ' A lazily created section has its changed state cleared, so merely reading
                    ' the property does not mark it as edited.
                    m_InquirySection = New InquiryIdentificationSection
                    m_InquirySection.ResetIsChanged()
                End If
                Return m_InquirySection
            End Get
            Set(value As InquiryIdentificationSection)
                SetFieldValue(Of InquiryIdentificationSection)(m_InquirySection, value, "InquirySection")
            End Set
        End Property
        Public Property SubjectSection() As NCFSubjectIdentification
            Get
                If m_SubjectSection Is Nothing Then
                    m_SubjectSection = New NCFSubjectIdentification
                    m_SubjectSection.ResetIsChanged()
                End If
                Return m_SubjectSection
            End Get
            Set(value As NCFSubjectIdentification)
                SetFieldValue(Of NCFSubjectIdentification)(m_SubjectSection, value, "SubjectSection")
            End Set
        End Property

#End Region

#Region "Child Classes"
        <NonSerialized()>
        Private m_Children As Children(Of CreditVehicle)
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    ' Built once and cached. Both sections are registered with getter and setter
                    ' delegates, so going through the registry triggers the same lazy creation as
                    ' the properties.
                    m_Children = New Children(Of CreditVehicle)(MyBase.Children)

                    'Add Children here 
                    m_Children.Add(Of InquiryIdentificationSection)("InquirySection",
                        Function(x As CreditVehicle) x.InquirySection,
                        Sub(x As CreditVehicle, y As InquiryIdentificationSection) x.InquirySection = y)


                    m_Children.Add(Of NCFSubjectIdentification)("SubjectSection",
                        Function(x As CreditVehicle) x.SubjectSection,
                        Sub(x As CreditVehicle, y As NCFSubjectIdentification) x.SubjectSection = y)

                End If
                Return m_Children
            End Get
        End Property

#End Region
    End Class
End Namespace
