' Holds one auto inquiry record made of an inquiry section, a group search section, a list of
' subjects and a list of vehicles, and is serialized as a data contract. Each property creates its
' section on first read, so the getters never return Nothing. IsEmpty reads the backing fields
' directly, so it creates nothing. Setters pass the backing field, the new value and the member's
' name to the inherited SetFieldValue. The Children list exposes the same four members by name
' through getter and setter delegates; it is built once and then cached.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    <Serializable, KnownType(GetType(ThirdParty.AutoSubjectIdentification))>
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class ClueAuto
        Inherits InsObject

        ''' <summary>
        ''' EmitDefaultValue False leaves a section out of the serialized output while its field is
        ''' Nothing. The field stays Nothing until the property getter or setter touches it.
        ''' </summary>
        <DataMember(Name:="InquirySection", EmitDefaultValue:=False)>
        Private m_InquirySection As ThirdParty.InquiryIdentificationSection

        <DataMember(Name:="GroupSearchSec", EmitDefaultValue:=False)>
        Private m_GroupSearchSec As ThirdParty.GroupSearchIdentification

        Public Sub New()

        End Sub

        ''' <summary>
        ''' This uses Shadows rather than Overrides, so a caller that holds this object as an
        ''' InsObject gets the base IsEmpty instead. A section counts only if it exists and holds
        ''' data. If only an empty SubjectSection collection has been created, every branch falls
        ''' through and the result is True. Adding one vehicle makes the result False.
        ''' </summary>
        Public Shadows Function IsEmpty() As Boolean
            If m_InquirySection IsNot Nothing AndAlso Not m_InquirySection.IsEmpty Then
                Return False
            ElseIf m_GroupSearchSec IsNot Nothing AndAlso Not m_GroupSearchSec.IsEmpty Then
                Return False
            ElseIf m_SubjectSection IsNot Nothing AndAlso m_SubjectSection.Count > 0 Then
                Return False
            ElseIf m_VehicleSection IsNot Nothing AndAlso m_VehicleSection.Count > 0 Then
                Return False
            Else
                Return True
            End If
        End Function

        Public Property InquirySection As ThirdParty.InquiryIdentificationSection
            Get
                ' Builds an empty section on first read, so callers can use the property without a
                ' null check. ResetIsChanged runs on the new section before it is returned.
                If m_InquirySection Is Nothing Then
                    m_InquirySection = New ThirdParty.InquiryIdentificationSection
                    m_InquirySection.ResetIsChanged()
                End If
                Return m_InquirySection
            End Get
            Set(value As ThirdParty.InquiryIdentificationSection)
                SetFieldValue(m_InquirySection, value, "InquirySection", False)
            End Set
        End Property

        Public Property GroupSearchSec As ThirdParty.GroupSearchIdentification
            Get
                ' Same lazy creation as InquirySection, including the ResetIsChanged call on the
                ' new object.
                If m_GroupSearchSec Is Nothing Then
                    m_GroupSearchSec = New ThirdParty.GroupSearchIdentification
                    m_GroupSearchSec.ResetIsChanged()
                End If
                Return m_GroupSearchSec
            End Get
            Set(value As ThirdParty.GroupSearchIdentification)
                SetFieldValue(m_GroupSearchSec, value, "GroupSearchSec", False)
            End Set
        End Property

        Public Property SubjectSection As InsCollection(Of ThirdParty.AutoSubjectIdentification)
            Get
                ' Unlike the two section getters, this getter makes no ResetIsChanged call on the
                ' new collection.
                If m_SubjectSection Is Nothing Then m_SubjectSection = New InsCollection(Of ThirdParty.AutoSubjectIdentification)
                Return m_SubjectSection
            End Get
            Set(value As InsCollection(Of ThirdParty.AutoSubjectIdentification))
                SetFieldValue(m_SubjectSection, value, "SubjectSection", False)
            End Set
        End Property

        Public Property VehicleSection As InsCollection(Of ThirdParty.VehicleIdentificationSection)
            Get
                If m_VehicleSection Is Nothing Then m_VehicleSection = New InsCollection(Of ThirdParty.VehicleIdentificationSection)
                Return m_VehicleSection
            End Get
            Set(value As InsCollection(Of ThirdParty.VehicleIdentificationSection))
                SetFieldValue(m_VehicleSection, value, "VehicleSection", False)
            End Set
        End Property

        ''' <summary>
        ''' This field is not serialized, so it is Nothing after deserialization and the list is
        ''' rebuilt on the next read of Children.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of ClueAuto)
        <DataMember(Name:="SubjectSection", EmitDefaultValue:=False)>
        Private m_SubjectSection As InsCollection(Of ThirdParty.AutoSubjectIdentification)
        <DataMember(Name:="VehicleSection", EmitDefaultValue:=False)>
        Private m_VehicleSection As InsCollection(Of ThirdParty.VehicleIdentificationSection)
        Public Overrides ReadOnly Property Children As Children
            Get
                ' The list is built once per instance, and it is constructed from the base class's
                ' Children.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ClueAuto)(MyBase.Children)
                    ' Each entry reads through the public property, so fetching a child through
                    ' this list creates an empty section if none exists yet.
                    m_Children.Add(Of ThirdParty.InquiryIdentificationSection)("InquirySection", Function(x) x.InquirySection, Sub(x, y) x.InquirySection = y)
                    m_Children.Add(Of ThirdParty.GroupSearchIdentification)("GroupSearchSec", Function(x) x.GroupSearchSec, Sub(x, y) x.GroupSearchSec = y)
                    m_Children.Add(Of InsCollection(Of ThirdParty.AutoSubjectIdentification))("SubjectSection", Function(x) x.SubjectSection, Sub(x, y) x.SubjectSection = y)
                    m_Children.Add(Of InsCollection(Of ThirdParty.VehicleIdentificationSection))("VehicleSection", Function(x) x.VehicleSection, Sub(x, y) x.VehicleSection = y)
                End If
                Return m_Children
            End Get
        End Property

        <System.Runtime.Serialization.OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

    End Class

End Namespace
