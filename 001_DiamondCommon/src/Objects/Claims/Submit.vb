' Holds a claim loss notice submission as a serializable object: a set of child objects for the
' claim, its parties and its policy coverage, plus review and policy scalars. Every property
' setter except PolicyVersionNumber goes through the inherited SetFieldValue. The Children
' property adds the object-valued members to the base class's child list by name, each with a
' getter and a setter delegate. Serialization callbacks keep the review date in its empty form in
' memory and switch it to its nothing form only while it is being written.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.DC

Namespace Objects.Claims
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeSubmit")>
    <KnownType(GetType(TrackingType))>
    <Serializable>
    Partial Public Class Submit
        Inherits InsObject
#Region " Member Variables "

        ''' <summary>
        ''' On the wire the class is named ClaimLossNoticeSubmit, so the contract does not change if
        ''' the class is renamed. With EmitDefaultValue False, a field holding its type's default
        ''' (0, False or Nothing) is left out of the output. The object-valued fields start as new
        ''' instances, so they are written unless a caller sets them to Nothing.
        ''' </summary>
        <DataMember(Name:="ClaimControl", EmitDefaultValue:=False)>
        Protected m_ClaimControl As New ClaimControl.ClaimControl
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Integer
        <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)>
        Protected m_ReportedBy As New ReportedBy
        <DataMember(Name:="LossAddress", EmitDefaultValue:=False)>
        Protected m_LossAddress As New Address
        <DataMember(Name:="Personnel", EmitDefaultValue:=False)>
        Protected m_Personnel As New PersonnelData
        <DataMember(Name:="Contact", EmitDefaultValue:=False)>
        Protected m_Contact As New Contact
        <DataMember(Name:="User", EmitDefaultValue:=False)>
        Protected m_User As New User
        <DataMember(Name:="ClaimInsured1", EmitDefaultValue:=False)>
        Protected m_ClaimInsured1 As New ClaimEntity
        <DataMember(Name:="ClaimInsured2", EmitDefaultValue:=False)>
        Protected m_ClaimInsured2 As New ClaimEntity
        <DataMember(Name:="ReviewAgain", EmitDefaultValue:=False)>
        Protected m_ReviewAgain As Boolean
        <DataMember(Name:="ReviewDate", EmitDefaultValue:=False)>
        Protected m_ReviewDate As InsDateTime
        <DataMember(Name:="ReviewEvery", EmitDefaultValue:=False)>
        Protected m_ReviewEvery As Boolean
        <DataMember(Name:="ReviewDays", EmitDefaultValue:=False)>
        Protected m_ReviewDays As Integer
        ''' <summary>
        ''' Unlike the fields around it, this field is Private, so derived classes can reach it only
        ''' through the DiamondValidation property.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Private m_DiamondValidation As New DiamondValidation
        <DataMember(Name:="DCPolicyCoverage", EmitDefaultValue:=False)>
        Protected m_DCPolicyCoverage As New DCPolicyCoverage
        <DataMember(Name:="DCNoteText", EmitDefaultValue:=False)>
        Protected m_DCNoteText As String
        <DataMember(Name:="IsExternalPolicy", EmitDefaultValue:=False)>
        Protected m_IsExternalPolicy As Boolean
        <DataMember(Name:="PolicyVersionNumber", EmitDefaultValue:=False)>
        Protected m_PolicyVersionNumber As Integer

        ''' <summary>
        ''' Not part of the serialized state. After deserialization it is Nothing, so the Children
        ''' getter builds it again on first access.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Submit)
#End Region

#Region "Serialization Events"
        ''' <summary>
        ''' Runs just before writing. An empty review date is switched to its nothing form, so the
        ''' written data carries that state and not the empty one.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ReviewDate.IsEmpty Then m_ReviewDate.SetToNothing()
        End Sub
        ''' <summary>
        ''' Runs once writing is done. It puts the in-memory date back to empty, so the object keeps
        ''' working as it did before serialization.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ReviewDate.IsNothing Then m_ReviewDate.SetToEmpty()
        End Sub
        ''' <summary>
        ''' Runs after reading. A date that arrived in its nothing form becomes empty, which matches
        ''' the state the serializing callbacks keep in memory. Code that tests ReviewDate for empty
        ''' therefore behaves the same on fresh and on deserialized instances.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_ReviewDate.IsNothing Then m_ReviewDate.SetToEmpty()
        End Sub
#End Region

#Region "Property Accessors"
        Public Property ClaimControl As ClaimControl.ClaimControl
            Get
                Return m_ClaimControl
            End Get
            Set(value As ClaimControl.ClaimControl)
                ' The final argument is False for every object-valued child here and True for
                ' scalars, strings and the tracking type collection. Keep to that split when
                ' adding a property.
                SetFieldValue(m_ClaimControl, value, "ClaimControl", False)
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                ' Scalar setter: the field, its new value and its name go to SetFieldValue with
                ' the flag True.
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        Public Property ReportedBy As ReportedBy
            Get
                Return m_ReportedBy
            End Get
            Set(value As ReportedBy)
                SetFieldValue(m_ReportedBy, value, "ReportedBy", False)
            End Set
        End Property

        Public Property LossAddress As Address
            Get
                Return m_LossAddress
            End Get
            Set(value As Address)
                SetFieldValue(m_LossAddress, value, "LossAddress", False)
            End Set
        End Property

        Public Property Personnel As PersonnelData
            Get
                Return m_Personnel
            End Get
            Set(value As PersonnelData)
                SetFieldValue(m_Personnel, value, "Personnel", False)
            End Set
        End Property

        Public Property Contact As Contact
            Get
                Return m_Contact
            End Get
            Set(value As Contact)
                SetFieldValue(m_Contact, value, "Contact", False)
            End Set
        End Property

        Public Property User As User
            Get
                Return m_User
            End Get
            Set(value As User)
                SetFieldValue(m_User, value, "User", False)
            End Set
        End Property

        Public Property ClaimInsured1 As ClaimEntity
            Get
                Return m_ClaimInsured1
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(m_ClaimInsured1, value, "ClaimInsured1", False)
            End Set
        End Property

        Public Property ClaimInsured2 As ClaimEntity
            Get
                Return m_ClaimInsured2
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(m_ClaimInsured2, value, "ClaimInsured2", False)
            End Set
        End Property

        Public Property ReviewAgain As Boolean
            Get
                Return m_ReviewAgain
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ReviewAgain, value, "ReviewAgain", True)
            End Set
        End Property

        Public Property ReviewDate As InsDateTime
            Get
                Return m_ReviewDate
            End Get
            Set(value As InsDateTime)
                ' Passes through SetFieldValue like the other scalars. The empty and nothing
                ' conversions happen only in the serialization callbacks, not here.
                SetFieldValue(m_ReviewDate, value, "ReviewDate", True)
            End Set
        End Property

        Public Property ReviewEvery As Boolean
            Get
                Return m_ReviewEvery
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ReviewEvery, value, "ReviewEvery", True)
            End Set
        End Property

        Public Property ReviewDays As Integer
            Get
                Return m_ReviewDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_ReviewDays, value, "ReviewDays", True)
            End Set
        End Property

        Public Property DiamondValidation As DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(value As DiamondValidation)
                SetFieldValue(m_DiamondValidation, value, "DiamondValidation", False)
            End Set
        End Property

        ''' <summary>
        ''' Declared among the accessors and, unlike the other reference fields, it has no
        ''' initializer. It stays Nothing until assigned or deserialized, and while it is Nothing it
        ''' is omitted from the output. The KnownType attribute on the class lets TrackingType items
        ''' be resolved when the collection is read.
        ''' </summary>
        <DataMember(Name:="ClaimTrackingTypes", EmitDefaultValue:=False)>
        Protected m_ClaimTrackingTypes As InsCollection(Of TrackingType)
        Public Property ClaimTrackingTypes As InsCollection(Of TrackingType)
            Get
                Return m_ClaimTrackingTypes
            End Get
            Set(value As InsCollection(Of TrackingType))
                ' This is the only reference-typed member passed with the flag True, the same as
                ' the scalars.
                SetFieldValue(m_ClaimTrackingTypes, value, "ClaimTrackingTypes", True)
            End Set
        End Property

        Public Property DCPolicyCoverage As DCPolicyCoverage
            Get
                Return m_DCPolicyCoverage
            End Get
            Set(value As DCPolicyCoverage)
                SetFieldValue(m_DCPolicyCoverage, value, "DCPolicyCoverage", False)
            End Set
        End Property

        Public Property DCNoteText As String
            Get
                Return m_DCNoteText
            End Get
            Set(value As String)
                SetFieldValue(m_DCNoteText, value, "DCNoteText", True)
            End Set
        End Property

        Public Property IsExternalPolicy As Boolean
            Get
                Return m_IsExternalPolicy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsExternalPolicy, value, "IsExternalPolicy", True)
            End Set
        End Property

        Public Property PolicyVersionNumber As Integer
            Get
                Return m_PolicyVersionNumber
            End Get
            Set(value As Integer)
                m_PolicyVersionNumber = value
            End Set
        End Property

#End Region

#Region "Public properties"

        ''' <summary>
        ''' Overrides the base list so the child objects can be read and replaced by name. Only
        ''' object-valued members and the tracking type collection are registered. Scalars such as
        ''' VersionId, the review fields and DCNoteText are not.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built on the first call and then cached, so adding or renaming an entry takes
                ' effect only for instances whose list has not been built yet.
                If m_Children Is Nothing Then
                    ' Wraps MyBase.Children, so the entries the base class defines stay present
                    ' ahead of the ones added here.
                    m_Children = New Children(Of Submit)(MyBase.Children)
                    ' Each entry pairs a name with a getter and a setter that go through the
                    ' public property. Replacing a child this way therefore still runs
                    ' SetFieldValue.
                    m_Children.Add(Of ClaimControl.ClaimControl)("ClaimControl", Function(x) x.ClaimControl, Sub(x, y) x.ClaimControl = y)
                    m_Children.Add(Of ReportedBy)("ReportedBy", Function(x) x.ReportedBy, Sub(x, y) x.ReportedBy = y)
                    m_Children.Add(Of Address)("LossAddress", Function(x) x.LossAddress, Sub(x, y) x.LossAddress = y)
                    m_Children.Add(Of PersonnelData)("Personnel", Function(x) x.Personnel, Sub(x, y) x.Personnel = y)
                    m_Children.Add(Of Contact)("Contact", Function(x) x.Contact, Sub(x, y) x.Contact = y)
                    m_Children.Add(Of User)("User", Function(x) x.User, Sub(x, y) x.User = y)
                    m_Children.Add(Of ClaimEntity)("ClaimInsured1", Function(x) x.ClaimInsured1, Sub(x, y) x.ClaimInsured1 = y)
                    m_Children.Add(Of ClaimEntity)("ClaimInsured2", Function(x) x.ClaimInsured2, Sub(x, y) x.ClaimInsured2 = y)
                    m_Children.Add(Of DiamondValidation)("DiamondValidation", Function(x) x.DiamondValidation, Sub(x, y) x.DiamondValidation = y)
                    ' The getter can return Nothing here, because the collection field has no
                    ' initializer.
                    m_Children.Add(Of InsCollection(Of TrackingType))("ClaimTrackingTypes", Function(x) x.ClaimTrackingTypes, Sub(x, y) x.ClaimTrackingTypes = y)
                    m_Children.Add(Of DCPolicyCoverage)("DCPolicyCoverage", Function(x) x.DCPolicyCoverage, Sub(x, y) x.DCPolicyCoverage = y)
                End If
                ' Returns the same cached instance on every later call.
                Return m_Children
            End Get
        End Property

#End Region

    End Class
End Namespace
