' Defines the claim record exchanged through data contract serialization. A single root object
' holds control settings, loss address, reporter, contact, creating user, personnel data and
' financials. It also holds lists of notes, tracking types, vehicles, properties, witnesses,
' claimants and attachments. Each property is backed by a field that the serializer reads and
' writes directly, and each getter replaces a Nothing field with a new empty instance or list.
' Callers can therefore chain into sub-objects and add to lists without null checks. No call order
' is required: an instance is filled in and then serialized.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims

Namespace Objects.Claims
    ''' <summary>
    ''' The Claim Legacy Object
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="LegacyClaim")>
    Public Class LegacyClaim

        ''' <summary>
        ''' Claim level settings like Claim Number and Claim Revision number
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControl")>
        Protected m_ClaimControl As LegacyClaimControl
        ''' <summary>
        ''' Every member here uses EmitDefaultValue False, so a field that is still Nothing is left
        ''' out of the payload. Reading this property even once creates an empty LegacyClaimControl,
        ''' and that object will then be written. Read only the parts that should be sent.
        ''' </summary>
        Public Property ClaimControl() As LegacyClaimControl
            Get
                'Instantiate an object if not present
                If m_ClaimControl Is Nothing Then
                    ' Lazy creation also covers deserialization. The serializer skips constructors
                    ' and field initializers, so a member absent from the payload leaves this
                    ' field Nothing until the first read.
                    m_ClaimControl = New LegacyClaimControl
                End If

                Return m_ClaimControl
            End Get
            Set(ByVal value As LegacyClaimControl)
                ' Assigning Nothing is accepted. The next Get then returns a fresh empty instance
                ' instead of Nothing, so the old reference is simply dropped.
                m_ClaimControl = value
            End Set
        End Property


        ''' <summary>
        ''' Claim Location
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LossAddress")>
        Private m_LossAddress As LegacyAddress
        ''' <summary>
        ''' LossAddress, ReportedBy, Contact, CreatedByUser, Notes and TrackingTypes sit on Private
        ''' fields, so a subclass must go through these properties. ClaimControl and the remaining
        ''' fields are Protected and can be reached directly.
        ''' </summary>
        Public Property LossAddress As LegacyAddress
            Get
                'Instantiate an object if not present
                If m_LossAddress Is Nothing Then
                    m_LossAddress = New LegacyAddress()
                End If

                Return m_LossAddress
            End Get
            Set(ByVal value As LegacyAddress)
                m_LossAddress = value
            End Set
        End Property

        ''' <summary>
        ''' Claim Reported By
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ReportedBy")>
        Private m_ReportedBy As LegacyReportedBy
        Public Property ReportedBy As LegacyReportedBy
            Get
                'Instantiate an object if not present
                If m_ReportedBy Is Nothing Then
                    m_ReportedBy = New LegacyReportedBy()
                End If

                Return m_ReportedBy
            End Get
            Set(ByVal value As LegacyReportedBy)
                m_ReportedBy = value
            End Set
        End Property

        ''' <summary>
        ''' Claim Contact Details
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Contact")>
        Private m_Contact As LegacyContact
        Public Property Contact As LegacyContact
            Get
                'Instantiate an object if not present
                If m_Contact Is Nothing Then
                    m_Contact = New LegacyContact()
                End If

                Return m_Contact
            End Get
            Set(ByVal value As LegacyContact)
                m_Contact = value
            End Set
        End Property

        ''' <summary>
        ''' The User that created the claim
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CreatedByUser")>
        Private m_CreatedByUser As LegacyUser
        Public Property CreatedByUser As LegacyUser
            Get
                'Instantiate an object if not present
                If m_CreatedByUser Is Nothing Then
                    m_CreatedByUser = New LegacyUser()
                End If

                Return m_CreatedByUser
            End Get
            Set(ByVal value As LegacyUser)
                m_CreatedByUser = value
            End Set
        End Property

        ''' <summary>
        ''' Any notes to be added to the claim
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Notes")>
        Private m_Notes As List(Of LegacyNote)
        ''' <summary>
        ''' Returns the stored list itself, not a copy, so Add or Remove on the result changes the
        ''' claim. A list passed to the setter is kept by reference, so later changes made by
        ''' whoever holds it also show up here.
        ''' </summary>
        Public Property Notes() As List(Of LegacyNote)
            Get
                'Instantiate an object if not present
                If m_Notes Is Nothing Then
                    m_Notes = New List(Of LegacyNote)
                End If

                Return m_Notes
            End Get
            Set(ByVal value As List(Of LegacyNote))
                m_Notes = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="TrackingTypes")>
        Private m_TrackingTypes As List(Of LegacyTrackingType)
        ''' <summary>
        ''' Like Notes, this list is returned by reference. Nothing checks for duplicates, so adding
        ''' the same tracking type twice keeps both entries.
        ''' </summary>
        Public Property TrackingTypes() As List(Of LegacyTrackingType)
            Get
                'Instantiate an object if not present
                If m_TrackingTypes Is Nothing Then
                    m_TrackingTypes = New List(Of LegacyTrackingType)
                End If

                Return m_TrackingTypes
            End Get
            Set(ByVal value As List(Of LegacyTrackingType))
                m_TrackingTypes = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="Vehicles")>
        Protected m_Vehicles As List(Of LegacyClaimControlVehicle)
        Public Property Vehicles() As List(Of LegacyClaimControlVehicle)
            Get
                ' An empty list still counts as a value, so once this getter runs, the list is
                ' serialized as an empty element despite EmitDefaultValue False. Only a list that
                ' was never read or set stays out of the payload.
                If m_Vehicles Is Nothing Then m_Vehicles = New List(Of LegacyClaimControlVehicle)
                Return m_Vehicles
            End Get
            Set(ByVal value As List(Of LegacyClaimControlVehicle))
                m_Vehicles = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="Properties")>
        Protected m_Properties As List(Of LegacyClaimControlProperty)
        Public Property Properties() As List(Of LegacyClaimControlProperty)
            Get
                If m_Properties Is Nothing Then m_Properties = New List(Of LegacyClaimControlProperty)
                Return m_Properties
            End Get
            Set(ByVal value As List(Of LegacyClaimControlProperty))
                m_Properties = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="Witnesses")>
        Protected m_Witnesses As List(Of LegacyWitness)
        Public Property Witnesses() As List(Of LegacyWitness)
            Get
                If m_Witnesses Is Nothing Then m_Witnesses = New List(Of LegacyWitness)
                Return m_Witnesses
            End Get
            Set(ByVal value As List(Of LegacyWitness))
                m_Witnesses = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="Personnel")>
        Protected m_Personnel As LegacyClaimPersonnelData
        Public Property Personnel() As LegacyClaimPersonnelData
            Get
                If m_Personnel Is Nothing Then m_Personnel = New LegacyClaimPersonnelData
                Return m_Personnel
            End Get
            Set(ByVal value As LegacyClaimPersonnelData)
                m_Personnel = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="Claimants")>
        Protected m_Claimants As List(Of LegacyClaimant)
        Public Property Claimants() As List(Of LegacyClaimant)
            Get
                If m_Claimants Is Nothing Then m_Claimants = New List(Of LegacyClaimant)
                Return m_Claimants
            End Get
            Set(ByVal value As List(Of LegacyClaimant))
                m_Claimants = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name is LegacyAttachment, not Attachments. Renaming the property leaves the
        ''' payload unchanged, but changing this Name breaks readers that expect the current name.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LegacyAttachment")>
        Protected m_Attachments As List(Of LegacyAttachment)
        Public Property Attachments() As List(Of LegacyAttachment)
            Get
                If m_Attachments Is Nothing Then m_Attachments = New List(Of LegacyAttachment)
                Return m_Attachments
            End Get
            Set(ByVal value As List(Of LegacyAttachment))
                m_Attachments = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized under the name LegacyFinancials rather than Financials, so the same care
        ''' applies when renaming.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="LegacyFinancials")>
        Protected m_Financials As LegacyFinancials
        Public Property Financials() As LegacyFinancials
            Get
                If m_Financials Is Nothing Then m_Financials = New LegacyFinancials
                Return m_Financials
            End Get
            Set(ByVal value As LegacyFinancials)
                m_Financials = value
            End Set
        End Property

    End Class
End Namespace
