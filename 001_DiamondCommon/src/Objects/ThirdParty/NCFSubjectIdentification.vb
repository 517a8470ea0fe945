' Gathers identification data for one subject: a collection of PersonalIdentification entries, a
' separate spouse PersonalIdentification, and current and prior AddressLocationInformation
' objects. Each property getter creates its object on first read, so these properties never return
' Nothing. The Children registry exposes them by name through those same getters and setters.
' IsEmpty checks the same members and counts a child as content only when it exists and holds
' something. The serialization hooks are empty because each of these members is a reference whose
' default is Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(PersonalIdentification))>
    Partial Public Class NCFSubjectIdentification
        Inherits InsObject
#Region " Variable Declaration "
        <DataMember(Name:="SpousePersonalIdentification", EmitDefaultValue:=False)>
        Private m_SpousePersonalIdentification As PersonalIdentification

        <DataMember(Name:="CurrentAddress", EmitDefaultValue:=False)>
        Private m_CurrentAddress As AddressLocationInformation

        <DataMember(Name:="PriorAddress", EmitDefaultValue:=False)>
        Private m_PriorAddress As AddressLocationInformation


#End Region

#Region " Constructor "
        Public Sub New()
            ' Do not call ResetIsChanged in constructor. Should be done at Let.
        End Sub
#End Region
#Region " Public Methods "

        Public Function IsEmpty() As Boolean

            ' The collection counts as content once it has any entry, whatever that entry holds.
            ' The spouse and address objects count only if their own IsEmpty returns False. So
            ' adding one blank PersonalIdentification to the list makes the subject non-empty.
            If Not m_PersonalIdentification Is Nothing AndAlso m_PersonalIdentification.Count > 0 Then
                Return False
            End If
            If Not m_SpousePersonalIdentification Is Nothing AndAlso Not m_SpousePersonalIdentification.IsEmpty() Then
                Return False
            End If

            If Not m_CurrentAddress Is Nothing AndAlso Not m_CurrentAddress.IsEmpty() Then
                Return False
            End If
            If Not m_PriorAddress Is Nothing AndAlso Not m_PriorAddress.IsEmpty() Then
                Return False
            End If
            Return True
        End Function

#End Region

#Region "Public Properties"
        ''' <summary>
        ''' This field is Protected rather than Private like the fields above; it still carries a
        ''' DataMember and is omitted while Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PersonalIdentification", EmitDefaultValue:=False)>
        Protected m_PersonalIdentification As InsCollection(Of PersonalIdentification)
        Public Overloads Property [PersonalIdentification]() As InsCollection(Of PersonalIdentification)
            Get
                ' The new collection is returned without a ResetIsChanged call, unlike the
                ' single-object getters below.
                If m_PersonalIdentification Is Nothing Then
                    m_PersonalIdentification = New InsCollection(Of PersonalIdentification)
                End If
                Return m_PersonalIdentification
            End Get
            Set(ByVal Value As InsCollection(Of PersonalIdentification))
                SetFieldValue(m_PersonalIdentification, Value, "PersonalIdentification", False)
            End Set
        End Property


        Public Property [SpousePersonalIdentification]() As PersonalIdentification
            Get
                ' The spouse, CurrentAddress and PriorAddress getters follow one pattern: the new
                ' object gets ResetIsChanged, and the setter passes False to SetFieldValue.
                ' Reading any of these getters leaves a non-null field that
                ' EmitDefaultValue:=False no longer omits, even while IsEmpty still returns True.
                If m_SpousePersonalIdentification Is Nothing Then
                    m_SpousePersonalIdentification = New PersonalIdentification
                    m_SpousePersonalIdentification.ResetIsChanged()
                End If
                Return m_SpousePersonalIdentification
            End Get
            Set(ByVal Value As PersonalIdentification)
                SetFieldValue(m_SpousePersonalIdentification, Value, "SpousePersonalIdentification", False)
            End Set
        End Property

        Public Property [CurrentAddress]() As AddressLocationInformation
            Get
                If m_CurrentAddress Is Nothing Then
                    m_CurrentAddress = New AddressLocationInformation
                    m_CurrentAddress.ResetIsChanged()
                End If
                Return m_CurrentAddress
            End Get
            Set(ByVal Value As AddressLocationInformation)
                SetFieldValue(m_CurrentAddress, Value, "CurrentAddress", False)
            End Set
        End Property
        Public Property [PriorAddress]() As AddressLocationInformation
            Get
                If m_PriorAddress Is Nothing Then
                    m_PriorAddress = New AddressLocationInformation
                    m_PriorAddress.ResetIsChanged()
                End If
                Return m_PriorAddress
            End Get
            Set(ByVal Value As AddressLocationInformation)
                SetFieldValue(m_PriorAddress, Value, "PriorAddress", False)
            End Set
        End Property
#End Region
#Region " Derived "
#Region " Children "
        <NonSerialized()> Private m_Children As Children(Of NCFSubjectIdentification)
        Public Overrides ReadOnly Property Children() As Diamond.Common.Objects.Children
            Get
                ' Built once per instance on top of MyBase.Children, with a name, getter and
                ' setter for each member; the names match the property and DataMember names. The
                ' field is NonSerialized and carries no DataMember, so it is rebuilt lazily after
                ' deserialization.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of NCFSubjectIdentification)(MyBase.Children)
                    m_Children.Add("PersonalIdentification", Function(x As NCFSubjectIdentification) x.PersonalIdentification, Sub(x As NCFSubjectIdentification, y As InsCollection(Of PersonalIdentification)) x.PersonalIdentification = y)
                    m_Children.Add("SpousePersonalIdentification", Function(x As NCFSubjectIdentification) x.SpousePersonalIdentification, Sub(x As NCFSubjectIdentification, y As PersonalIdentification) x.SpousePersonalIdentification = y)
                    m_Children.Add("CurrentAddress", Function(x As NCFSubjectIdentification) x.CurrentAddress, Sub(x As NCFSubjectIdentification, y As AddressLocationInformation) x.CurrentAddress = y)
                    m_Children.Add("PriorAddress", Function(x As NCFSubjectIdentification) x.PriorAddress, Sub(x As NCFSubjectIdentification, y As AddressLocationInformation) x.PriorAddress = y)
                End If

                Return m_Children
            End Get
        End Property
#End Region
#End Region


#Region " Serialization Hook Methods "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        ''' <summary>
        ''' After reading, absent members stay Nothing, which the lazy getters already cover, so no
        ''' reset is needed here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub


#End Region

    End Class 'NCFSubjectIdentification
End Namespace
