' Extends ListItem with a producer's code, license number, name/address source ids, names and a
' primary-contact flag. The fields carry only DataMember attributes, with no DataField mappings,
' and each setter assigns its field directly. Serialization callbacks treat the four string fields
' as the other list items do: blanks become Nothing before writing, so they are omitted, and
' Nothing becomes String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    <Serializable()>
    <IdField()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(ListItem))>
    Public Class AgencyProducerListItem
        Inherits ListItem

#Region " Variables "
        ''' <summary>
        ''' None of these fields has a DataField attribute; they are named only for serialization.
        ''' </summary>
        <DataMember(Name:="ProducerCode", EmitDefaultValue:=False)> Protected m_ProducerCode As String
        <DataMember(Name:="InsuranceLicenseNumber", EmitDefaultValue:=False)> Protected m_InsuranceLicenseNumber As String
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        ''' <summary>
        ''' The spouse's source id and name are stored separately from the producer's own. A 0 id is
        ''' omitted when writing and reads back as 0.
        ''' </summary>
        <DataMember(Name:="SpouseNameAddressSourceId", EmitDefaultValue:=False)> Protected m_SpouseNameAddressSourceId As Integer
        <DataMember(Name:="ProducerName", EmitDefaultValue:=False)> Protected m_ProducerName As String
        <DataMember(Name:="SpouseName", EmitDefaultValue:=False)> Protected m_SpouseName As String
        ''' <summary>
        ''' Because EmitDefaultValue is False, False is never written. A reader that gets no
        ''' IsPrimaryContact member sees False, which matches a producer that is not the primary
        ''' contact.
        ''' </summary>
        <DataMember(Name:="IsPrimaryContact", EmitDefaultValue:=False)> Protected m_IsPrimaryContact As Boolean
#End Region

#Region " Properties "
        Public Property ProducerCode As String
            Get
                Return m_ProducerCode
            End Get
            Set(value As String)
                ' Setters here store the value as given, with no trimming or null handling. An
                ' empty ProducerCode only becomes absent at serialization time.
                m_ProducerCode = value
            End Set
        End Property

        Public Property InsuranceLicenseNumber As String
            Get
                Return m_InsuranceLicenseNumber
            End Get
            Set(value As String)
                m_InsuranceLicenseNumber = value
            End Set
        End Property

        Public Property NameAddressSourceId As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(value As Integer)
                m_NameAddressSourceId = value
            End Set
        End Property

        Public Property SpouseNameAddressSourceId As Integer
            Get
                Return m_SpouseNameAddressSourceId
            End Get
            Set(value As Integer)
                m_SpouseNameAddressSourceId = value
            End Set
        End Property

        Public Property ProducerName As String
            Get
                Return m_ProducerName
            End Get
            Set(value As String)
                m_ProducerName = value
            End Set
        End Property

        Public Property SpouseName As String
            Get
                Return m_SpouseName
            End Get
            Set(value As String)
                m_SpouseName = value
            End Set
        End Property

        Public Property IsPrimaryContact As Boolean
            Get
                Return m_IsPrimaryContact
            End Get
            Set(value As Boolean)
                m_IsPrimaryContact = value
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Sets each blank or whitespace-only string among the four to Nothing so the serializer
        ''' leaves it out. For example, a SpouseName of "" is not sent.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ProducerCode) Then m_ProducerCode = Nothing
            If String.IsNullOrWhiteSpace(m_InsuranceLicenseNumber) Then m_InsuranceLicenseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ProducerName) Then m_ProducerName = Nothing
            If String.IsNullOrWhiteSpace(m_SpouseName) Then m_SpouseName = Nothing
        End Sub

        ''' <summary>
        ''' After writing, restores String.Empty in place of the Nothing values set above. Original
        ''' whitespace is not kept.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ProducerCode Is Nothing Then m_ProducerCode = String.Empty
            If m_InsuranceLicenseNumber Is Nothing Then m_InsuranceLicenseNumber = String.Empty
            If m_ProducerName Is Nothing Then m_ProducerName = String.Empty
            If m_SpouseName Is Nothing Then m_SpouseName = String.Empty
        End Sub

        ''' <summary>
        ''' After reading, a missing ProducerCode, InsuranceLicenseNumber, ProducerName or
        ''' SpouseName becomes String.Empty, so callers do not get Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ProducerCode Is Nothing Then m_ProducerCode = String.Empty
            If m_InsuranceLicenseNumber Is Nothing Then m_InsuranceLicenseNumber = String.Empty
            If m_ProducerName Is Nothing Then m_ProducerName = String.Empty
            If m_SpouseName Is Nothing Then m_SpouseName = String.Empty
        End Sub
#End Region

    End Class
End Namespace
