' Groups the parts of a third-party inquiry: an inquiry identification section, a group search
' section, a collection of subject entries and two processing-status strings, as a serializable
' data contract on InsObject. The getters for the two sections and the subject collection create
' an empty instance on first read, while IsEmpty reads the fields directly and so triggers no
' creation. Children registers the three nested members with the base class's child list. The
' serialization callbacks apply the blank-to-Nothing-and-back rule to the two status strings only;
' a nested member is omitted only when it is Nothing.
Imports System.ComponentModel
Imports System.Linq.Expressions
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    <Global.System.SerializableAttribute(),
 Global.System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
 Global.System.Runtime.Serialization.KnownType(GetType(AutoSubjectIdentification))>
    Partial Public Class SAQ
        Inherits InsObject
#Region "Member Variables"

        ''' <summary>
        ''' Both sections stay Nothing until their getters are read or a value is assigned, and a
        ''' section left as Nothing is not written at all.
        ''' </summary>
        <DataMember(Name:="InquirySection", EmitDefaultValue:=False)>
        Private m_InquirySection As InquiryIdentificationSection
        <DataMember(Name:="GroupSearchSec", EmitDefaultValue:=False)>
        Private m_GroupSearchSec As GroupSearchIdentification

        <DataMember(Name:="AdditionalDriverDiscoveryProcessingStatus", EmitDefaultValue:=False)>
        Private m_AdditionalDriverDiscoveryProcessingStatus As String = String.Empty

        <DataMember(Name:="VinServicesProcessingStatus", EmitDefaultValue:=False)>
        Private m_VinServicesProcessingStatus As String = String.Empty
#End Region

        ''' <summary>
        ''' Returns True only when nothing below carries content. A section counts as empty if it is
        ''' Nothing or its own IsEmpty says so, and the subject collection counts as empty if it is
        ''' Nothing or has no items. Reading the fields rather than the properties keeps this method
        ''' from creating empty sections. The status strings use IsNullOrEmpty, so a whitespace-only
        ''' status makes the result False.
        ''' </summary>
        Public Function IsEmpty() As Boolean
            If Not (m_InquirySection Is Nothing) AndAlso Not m_InquirySection.IsEmpty() Then
                Return False
            End If
            If Not (m_GroupSearchSec Is Nothing) AndAlso Not m_GroupSearchSec.IsEmpty() Then
                Return False
            End If
            ' Any item at all counts, even a blank subject, since the items themselves are not
            ' inspected.
            If Not m_SubjectSection Is Nothing AndAlso m_SubjectSection.Count > 0 Then
                Return False
            End If

            If Not String.IsNullOrEmpty(m_AdditionalDriverDiscoveryProcessingStatus) Then
                Return False
            End If
            If Not String.IsNullOrEmpty(m_VinServicesProcessingStatus) Then
                Return False
            End If
            Return True
        End Function

#Region " Public Properties "

        Public Property InquirySection() As InquiryIdentificationSection
            Get
                ' Reading the property never returns Nothing. The new instance is stored without
                ' going through SetFieldValue, and ResetIsChanged is called on it, unlike in the
                ' subject collection's getter.
                If m_InquirySection Is Nothing Then
                    m_InquirySection = New InquiryIdentificationSection()
                    m_InquirySection.ResetIsChanged()
                End If

                Return m_InquirySection
            End Get
            Set(value As InquiryIdentificationSection)
                Me.SetFieldValue(m_InquirySection, value, "InquirySection", False)
            End Set
        End Property
        Public Property GroupSearchSec() As GroupSearchIdentification
            Get
                If m_GroupSearchSec Is Nothing Then
                    m_GroupSearchSec = New GroupSearchIdentification()
                    m_GroupSearchSec.ResetIsChanged()
                End If

                Return m_GroupSearchSec
            End Get
            Set(value As GroupSearchIdentification)
                Me.SetFieldValue(m_GroupSearchSec, value, "GroupSearchSec", False)
            End Set
        End Property
        ''' <summary>
        ''' Protected, unlike the two Private section fields. KnownType on the class lets the
        ''' serializer accept AutoSubjectIdentification items in this collection.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SubjectSection", EmitDefaultValue:=False)>
        Protected m_SubjectSection As InsCollection(Of AutoSubjectIdentification)
        Public Property SubjectSection() As InsCollection(Of AutoSubjectIdentification)
            Get
                ' Created lazily like the sections, but no ResetIsChanged call follows.
                If m_SubjectSection Is Nothing Then
                    m_SubjectSection = New InsCollection(Of AutoSubjectIdentification)()
                End If

                Return m_SubjectSection
            End Get
            Set(value As InsCollection(Of AutoSubjectIdentification))
                Me.SetFieldValue(m_SubjectSection, value, "SubjectSection", False)
            End Set
        End Property

        Public Property AdditionalDriverDiscoveryProcessingStatus() As String
            Get
                Return m_AdditionalDriverDiscoveryProcessingStatus
            End Get
            Set(value As String)
                Me.SetFieldValue(m_AdditionalDriverDiscoveryProcessingStatus, value, "AdditionalDriverDiscoveryProcessingStatus", True)
            End Set
        End Property

        Public Property VinServicesProcessingStatus() As String
            Get
                Return m_VinServicesProcessingStatus
            End Get
            Set(value As String)
                Me.SetFieldValue(m_VinServicesProcessingStatus, value, "VinServicesProcessingStatus", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Only the two status strings are handled here; the sections and the collection are
        ''' reference members, which EmitDefaultValue False already omits when they are Nothing.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_AdditionalDriverDiscoveryProcessingStatus) Then
                m_AdditionalDriverDiscoveryProcessingStatus = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_VinServicesProcessingStatus) Then
                m_VinServicesProcessingStatus = Nothing
            End If

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_AdditionalDriverDiscoveryProcessingStatus Is Nothing Then
                m_AdditionalDriverDiscoveryProcessingStatus = String.Empty
            End If

            If m_VinServicesProcessingStatus Is Nothing Then
                m_VinServicesProcessingStatus = String.Empty
            End If

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' A status absent from the input arrives as Nothing because no field initializers run,
            ' so it is reset to String.Empty. The sections are left as read, so a missing one
            ' stays Nothing until its getter creates it.
            If m_AdditionalDriverDiscoveryProcessingStatus Is Nothing Then
                m_AdditionalDriverDiscoveryProcessingStatus = String.Empty
            End If

            If m_VinServicesProcessingStatus Is Nothing Then
                m_VinServicesProcessingStatus = String.Empty
            End If

        End Sub

        <NonSerialized>
        Private m_Children As Children(Of SAQ)

        ''' <summary>
        ''' Built once per instance and cached in a field that is never serialized. The getter
        ''' lambdas call the public properties, so reading a section through them creates an empty
        ''' one if none exists, and the setter lambdas go through SetFieldValue.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then

                    m_Children = New Children(Of SAQ)(MyBase.Children)

                    m_Children.Add(Of InquiryIdentificationSection)("InquirySection",
                        Function(x) x.InquirySection,
                        Sub(x, y) x.InquirySection = y)

                    m_Children.Add(Of GroupSearchIdentification)("GroupSearchSec",
                Function(x) x.GroupSearchSec,
                Sub(x, y) x.GroupSearchSec = y)

                    m_Children.Add(Of InsCollection(Of AutoSubjectIdentification))("SubjectSection",
                        Function(x) x.SubjectSection,
                        Sub(x, y) x.SubjectSection = y)

                End If

                Return m_Children
            End Get
        End Property

    End Class
End Namespace
