' Holds one claim as a data-contract object. Its state is split into scalar ids and descriptions,
' single related records, and typed collections, each backed by a protected field and exposed
' through a property. Setters route every change through the inherited SetFieldValue, while
' several getters create an empty record or collection on first read, so callers can add items
' without a null check. The Children property registers most of these members by name with getter
' and setter delegates. Three serialization callbacks keep the two description strings off the
' wire when blank and non-Nothing in memory.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Objects.Claims

    <Serializable(), DataContract(Name:="Claim", [Namespace]:="http://www.vendor.example/common/objects/1.0")>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.ClaimControl.ClaimControlScreenData))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.ClaimClaimantData))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.Activity.ClaimActivity))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.Vehicle))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.Property))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.ClaimControl.ClaimControlProperty))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.ClaimControl.ClaimControlProperty))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Claims.Witness.Witness))>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Contact))>
    Partial Public Class Claim
        Inherits InsObject

        ''' <summary>
        ''' Every DataMember in this class uses EmitDefaultValue:=False, so a zero integer or a
        ''' Nothing reference is left out of the serialized output. A receiver that finds the
        ''' element missing gets the type default back, so a VersionId of 0 round-trips as 0 without
        ''' ever being written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="VersionId")>
        Protected m_VersionId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
        Protected m_ClaimControlId As Int32

        ''' <summary>
        ''' Blank values of this string are turned into Nothing just before serialization so the
        ''' element is omitted, then restored to String.Empty by the callbacks at the end of the
        ''' class.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="vTreeDescription")>
        Protected m_vTreeDescription As String

        ''' <summary>
        ''' Of the single-record members, only the ClaimControl, Personnel and LossNotice getters
        ''' create a default instance when the field is empty. ClaimControlScreenData, the police
        ''' and fire records, Financials and Contact are returned as stored and may be Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControl")>
        Protected m_ClaimControl As Objects.Claims.ClaimControl.ClaimControl

        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlScreenData")>
        Protected m_ClaimControlScreenData As Objects.Claims.ClaimControl.ClaimControlScreenData

        <DataMember(EmitDefaultValue:=False, Name:="PoliceDept")>
        Protected m_PoliceDept As Objects.Claims.PoliceFire.PoliceDepartment

        <DataMember(EmitDefaultValue:=False, Name:="PoliceOfficer")>
        Protected m_PoliceOfficer As Objects.Claims.PoliceFire.PoliceOfficer

        <DataMember(EmitDefaultValue:=False, Name:="FireDept")>
        Protected m_FireDept As Objects.Claims.PoliceFire.ClaimFireDept

        <DataMember(EmitDefaultValue:=False, Name:="Personnel")>
        Protected m_Personnel As ClaimPersonnelData

        <DataMember(EmitDefaultValue:=False, Name:="LossNotice")>
        Protected m_LossNotice As Objects.Claims.LossNotice.LossNoticeData

        <DataMember(EmitDefaultValue:=False, Name:="Financials")>
        Protected m_Financials As Objects.Claims.Financials

        <DataMember(EmitDefaultValue:=False, Name:="Contact")>
        Protected m_Contact As Objects.Contact

        <DataMember(EmitDefaultValue:=False, Name:="EventStatusDescription")>
        Protected m_EventStatusDescription As String

        ''' <summary>
        ''' Not a DataMember, and it has no initializer, so after deserialization it starts as
        ''' Nothing and the Children getter builds it again on first use.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Claim)

        Public Property VersionId() As Int32
            Get
                Return m_VersionId
            End Get
            Set(value As Int32)
                ' Writes pass the field, the new value and the member name to SetFieldValue. The
                ' integer and string members pass True as the last argument, while the record and
                ' collection members pass False.
                Me.SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                Me.SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property vTreeDescription() As String
            Get
                Return m_vTreeDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(m_vTreeDescription, value, "vTreeDescription", True)
            End Set
        End Property

        Public Property ClaimControl() As Diamond.Common.Objects.Claims.ClaimControl.ClaimControl
            Get
                ' The default instance is assigned to the field directly rather than through
                ' SetFieldValue, and ResetIsChanged is called on the new object before it is
                ' returned.
                If m_ClaimControl Is Nothing Then
                    m_ClaimControl = New Diamond.Common.Objects.Claims.ClaimControl.ClaimControl
                    m_ClaimControl.ResetIsChanged()
                End If
                Return m_ClaimControl
            End Get
            Set(value As Diamond.Common.Objects.Claims.ClaimControl.ClaimControl)
                ' Nothing is passed on to SetFieldValue as is; if the field ends up Nothing, the
                ' next read creates and returns a fresh default ClaimControl.
                Me.SetFieldValue(m_ClaimControl, value, "ClaimControl", False)
            End Set
        End Property

        Public Property ClaimControlScreenData() As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlScreenData
            Get
                Return m_ClaimControlScreenData
            End Get
            Set(value As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlScreenData)
                Me.SetFieldValue(m_ClaimControlScreenData, value, "ClaimControlScreenData", False)
            End Set
        End Property

        Public Property PoliceDept() As Diamond.Common.Objects.Claims.PoliceFire.PoliceDepartment
            Get
                Return m_PoliceDept
            End Get
            Set(value As Diamond.Common.Objects.Claims.PoliceFire.PoliceDepartment)
                Me.SetFieldValue(m_PoliceDept, value, "PoliceDept", False)
            End Set
        End Property

        Public Property PoliceOfficer() As Diamond.Common.Objects.Claims.PoliceFire.PoliceOfficer
            Get
                Return m_PoliceOfficer
            End Get
            Set(value As Diamond.Common.Objects.Claims.PoliceFire.PoliceOfficer)
                Me.SetFieldValue(m_PoliceOfficer, value, "PoliceOfficer", False)
            End Set
        End Property

        Public Property FireDept() As Diamond.Common.Objects.Claims.PoliceFire.ClaimFireDept
            Get
                Return m_FireDept
            End Get
            Set(value As Diamond.Common.Objects.Claims.PoliceFire.ClaimFireDept)
                Me.SetFieldValue(m_FireDept, value, "FireDept", False)
            End Set
        End Property

        ''' <summary>
        ''' A collection that is never read stays Nothing and is omitted from the output, whereas
        ''' one created by its getter is a non-default value and is written even when empty.
        ''' </summary>
        <DataMember(Name:="Activities", EmitDefaultValue:=False)>
        Protected m_Activities As InsCollection(Of Objects.Claims.Activity.ClaimActivity)
        Public Property Activities() As InsCollection(Of Objects.Claims.Activity.ClaimActivity)
            Get
                ' Each collection getter creates an empty InsCollection on first read and keeps
                ' it, so a claim whose list was absent from the serialized data still returns a
                ' usable empty list. Unlike ClaimControl, no ResetIsChanged call is made on the
                ' new collection.
                If m_Activities Is Nothing Then
                    m_Activities = New InsCollection(Of Diamond.Common.Objects.Claims.Activity.ClaimActivity)
                End If
                Return m_Activities
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.Claims.Activity.ClaimActivity))
                Me.SetFieldValue(m_Activities, value, "Activities", False)
            End Set
        End Property

        <DataMember(Name:="NotifyUnderwriting", EmitDefaultValue:=False)>
        Protected m_NotifyUnderwriting As InsCollection(Of Objects.Claims.NotifyUnderwriting.NotifyUnderwriting)
        Public Property NotifyUnderwriting() As InsCollection(Of Objects.Claims.NotifyUnderwriting.NotifyUnderwriting)
            Get
                If m_NotifyUnderwriting Is Nothing Then
                    m_NotifyUnderwriting = New InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting)
                End If
                Return m_NotifyUnderwriting
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting))
                Me.SetFieldValue(m_NotifyUnderwriting, value, "NotifyUnderwriting", False)
            End Set
        End Property

        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
        Protected m_Vehicles As InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle)
        Public Property Vehicles() As InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle)
            Get
                If m_Vehicles Is Nothing Then m_Vehicles = New InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle)
                Return m_Vehicles
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle))
                Me.SetFieldValue(m_Vehicles, value, "Vehicles", False)
            End Set
        End Property

        <DataMember(Name:="VehicleAppraisals", EmitDefaultValue:=False)>
        Protected m_VehicleAppraisals As InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal)
        Public Property VehicleAppraisals() As InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal)
            Get
                If m_VehicleAppraisals Is Nothing Then
                    m_VehicleAppraisals = New InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal)
                End If
                Return m_VehicleAppraisals
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicleAppraisal))
                Me.SetFieldValue(m_VehicleAppraisals, value, "VehicleAppraisals", False)
            End Set
        End Property

        <DataMember(Name:="Properties", EmitDefaultValue:=False)>
        Protected m_Properties As InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlProperty)
        Public Property Properties() As InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlProperty)
            Get
                If m_Properties Is Nothing Then m_Properties = New InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty)
                Return m_Properties
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.Claims.ClaimControl.ClaimControlProperty))
                Me.SetFieldValue(m_Properties, value, "Properties", False)
            End Set
        End Property

        <DataMember(Name:="Witnesses", EmitDefaultValue:=False)>
        Protected m_Witnesses As InsCollection(Of Objects.Claims.Witness.Witness)
        Public Property Witnesses() As InsCollection(Of Objects.Claims.Witness.Witness)
            Get
                If m_Witnesses Is Nothing Then m_Witnesses = New InsCollection(Of Objects.Claims.Witness.Witness)

                Return m_Witnesses
            End Get
            Set(value As InsCollection(Of Objects.Claims.Witness.Witness))
                Me.SetFieldValue(m_Witnesses, value, "Witnesses", False)
            End Set
        End Property

        <DataMember(Name:="PropertyAppraisals", EmitDefaultValue:=False)>
        Protected m_PropertyAppraisals As InsCollection(Of Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal)
        Public Property PropertyAppraisals() As InsCollection(Of Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal)
            Get
                If m_PropertyAppraisals Is Nothing Then
                    m_PropertyAppraisals = New InsCollection(Of Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal)
                End If
                Return m_PropertyAppraisals
            End Get
            Set(value As InsCollection(Of Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal))
                Me.SetFieldValue(m_PropertyAppraisals, value, "PropertyAppraisals", False)
            End Set
        End Property

        Public Property Personnel() As ClaimPersonnelData
            Get
                ' Built lazily like the collections, with no ResetIsChanged call, which sets it
                ' apart from ClaimControl and LossNotice.
                If m_Personnel Is Nothing Then m_Personnel = New ClaimPersonnelData
                Return m_Personnel
            End Get
            Set(value As ClaimPersonnelData)
                Me.SetFieldValue(m_Personnel, value, "Personnel", False)
            End Set
        End Property

        Public Property LossNotice() As Objects.Claims.LossNotice.LossNoticeData
            Get
                If m_LossNotice Is Nothing Then
                    m_LossNotice = New Objects.Claims.LossNotice.LossNoticeData
                    ' Same pattern as ClaimControl: the freshly built LossNoticeData has
                    ' ResetIsChanged called before it is returned.
                    m_LossNotice.ResetIsChanged()
                End If
                Return m_LossNotice
            End Get
            Set(value As Objects.Claims.LossNotice.LossNoticeData)
                Me.SetFieldValue(m_LossNotice, value, "LossNotice", False)
            End Set
        End Property

        <DataMember(Name:="Claimants", EmitDefaultValue:=False)>
        Protected m_Claimants As InsCollection(Of ClaimClaimantData)
        Public Property Claimants() As InsCollection(Of ClaimClaimantData)
            Get
                If m_Claimants Is Nothing Then m_Claimants = New InsCollection(Of ClaimClaimantData)
                Return m_Claimants
            End Get
            Set(value As InsCollection(Of ClaimClaimantData))
                Me.SetFieldValue(m_Claimants, value, "Claimants", False)
            End Set
        End Property

        Public Property Financials() As Objects.Claims.Financials
            Get
                ' A claim deserialized without a Financials element yields Nothing here, and the
                ' Children getter delegate for it returns Nothing as well; Contact behaves the
                ' same way.
                Return m_Financials
            End Get
            Set(value As Objects.Claims.Financials)
                Me.SetFieldValue(m_Financials, value, "Financials", False)
            End Set
        End Property

        Public Property Contact() As Objects.Contact
            Get
                Return m_Contact
            End Get
            Set(value As Objects.Contact)
                Me.SetFieldValue(m_Contact, value, "Contact", False)
            End Set
        End Property

        Public Property EventStatusDescription() As String
            Get
                Return m_EventStatusDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(m_EventStatusDescription, value, "EventStatusDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns a registry of named child members, each entry pairing a name with a getter
        ''' delegate and a setter delegate over Claim.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance on first access and reused for every later call.
                If m_Children Is Nothing Then
                    ' The base type's Children is handed to the new registry's constructor before
                    ' Claim's own entries are added.
                    m_Children = New Children(Of Claim)(MyBase.Children)
                    ' The getter delegates go through the public properties, so reading
                    ' ClaimControl, a collection, Personnel or LossNotice through the registry
                    ' creates its default when empty. The setter delegates also go through the
                    ' properties and so through SetFieldValue.
                    m_Children.Add(Of Objects.Claims.ClaimControl.ClaimControl)("ClaimControl", Function(x) x.ClaimControl, Sub(x, y) x.ClaimControl = y)
                    m_Children.Add(Of Objects.Claims.PoliceFire.PoliceDepartment)("PoliceDept", Function(x) x.PoliceDept, Sub(x, y) x.PoliceDept = y)
                    m_Children.Add(Of Objects.Claims.PoliceFire.PoliceOfficer)("PoliceOfficer", Function(x) x.PoliceOfficer, Sub(x, y) x.PoliceOfficer = y)
                    m_Children.Add(Of Objects.Claims.PoliceFire.ClaimFireDept)("FireDept", Function(x) x.FireDept, Sub(x, y) x.FireDept = y)

                    m_Children.Add(Of InsCollection(Of Objects.Claims.Activity.ClaimActivity))("Activities", Function(x) x.Activities, Sub(x, y) x.Activities = y)
                    m_Children.Add(Of InsCollection(Of Objects.Claims.NotifyUnderwriting.NotifyUnderwriting))("NotifyUnderwriting", Function(x) x.NotifyUnderwriting, Sub(x, y) x.NotifyUnderwriting = y)

                    ' Only Vehicles and Properties are registered here. VehicleAppraisals,
                    ' PropertyAppraisals and ClaimControlScreenData have no entry, so code
                    ' iterating Children never reaches them and must use their own properties.
                    m_Children.Add(Of InsCollection(Of Objects.Claims.ClaimControl.ClaimControlVehicle))("Vehicles", Function(x) x.Vehicles, Sub(x, y) x.Vehicles = y)
                    m_Children.Add(Of InsCollection(Of Objects.Claims.ClaimControl.ClaimControlProperty))("Properties", Function(x) x.Properties, Sub(x, y) x.Properties = y)

                    m_Children.Add(Of InsCollection(Of Objects.Claims.Witness.Witness))("Witnesses", Function(x) x.Witnesses, Sub(x, y) x.Witnesses = y)
                    m_Children.Add(Of ClaimPersonnelData)("Personnel", Function(x) x.Personnel, Sub(x, y) x.Personnel = y)
                    m_Children.Add(Of Objects.Claims.LossNotice.LossNoticeData)("LossNotice", Function(x) x.LossNotice, Sub(x, y) x.LossNotice = y)
                    m_Children.Add(Of InsCollection(Of ClaimClaimantData))("Claimants", Function(x) x.Claimants, Sub(x, y) x.Claimants = y)
                    m_Children.Add(Of Objects.Claims.Financials)("Financials", Function(x) x.Financials, Sub(x, y) x.Financials = y)
                    m_Children.Add(Of Objects.Contact)("Contact", Function(x) x.Contact, Sub(x, y) x.Contact = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before serialization. A vTreeDescription of "" or "   " becomes Nothing, so
        ''' EmitDefaultValue:=False drops the element from the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_vTreeDescription) Then
                m_vTreeDescription = Nothing
            End If

            ' EventStatusDescription follows the same blank-to-Nothing rule.
            If String.IsNullOrWhiteSpace(m_EventStatusDescription) Then
                m_EventStatusDescription = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after serialization and puts String.Empty back in place of Nothing, so the
        ''' in-memory object keeps non-Nothing strings. Whitespace cleared beforehand does not come
        ''' back: a value of "   " ends up as String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_vTreeDescription Is Nothing Then
                m_vTreeDescription = String.Empty
            End If

            If m_EventStatusDescription Is Nothing Then
                m_EventStatusDescription = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Runs after deserialization. An element the sender omitted leaves the field Nothing, and
        ''' it is set to String.Empty here, so a blank description arrives as String.Empty rather
        ''' than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_vTreeDescription Is Nothing Then
                m_vTreeDescription = String.Empty
            End If

            If m_EventStatusDescription Is Nothing Then
                m_EventStatusDescription = String.Empty
            End If

        End Sub

    End Class

End Namespace
