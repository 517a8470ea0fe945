' Defines the claim contractor record and the link rows that pair a contractor with AOB types.
' Contractor extends ClaimEntity, reading its Address for the display properties, and holds a
' lazily created AOBTypes collection that DisplayAOBTypes flattens into a comma list.
' DisplayAOBTypes and DisplayStreetName write their result into the backing field on every read.
' DisplayCity, DisplayState and DisplayZIP return Address values directly, and their fields change
' only through the setters. The serializer writes those fields, so the wire carries the stored
' text, which is String.Empty if never set. ClaimContractorClaimAOBTypeLink maps one
' contractor-to-AOB-type pair keyed by both ids.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Utilities

Namespace Objects.Claims

    <Serializable()>
    <DataContract(Name:="Contractor", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimContractor", "claimcontractor_id", {"claimcontractor_id"})>
    <Entity("ClaimContractorNameLink", "ClaimContractorAddressLink", "ClaimContractorPhoneLink",
        "ClaimContractorEmailLink", True, False, False, False, False)>
    <DataFieldMissing({"added_date"})>
    Partial Public Class Contractor
        Inherits ClaimEntity

        ''' <summary>
        ''' Primary key column, created on first read by the getter like the other IdValue keys.
        ''' </summary>
        <DataField("claimcontractor_id")> _
        <DataMember(Name:="ClaimContractorId", EmitDefaultValue:=False)> _
        Protected m_ClaimContractorId As IdValue

        <DataField("claimpayee_id")> _
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeId As Integer

        <DataField("notes")> _
        <DataMember(Name:="Notes", EmitDefaultValue:=False)> _
        Protected m_Notes As String

        <DataField("enabled")> _
        <DataMember(Name:="Enabled", EmitDefaultValue:=False)> _
        Protected m_Enabled As Boolean

        ''' <summary>
        ''' The display fields start as String.Empty rather than Nothing, so even with
        ''' EmitDefaultValue False they are written, because an empty string is not the default.
        ''' None of them has a DataField attribute.
        ''' </summary>
        <DataMember(Name:="DisplayAOBTypes", EmitDefaultValue:=False)>
        Protected m_DisplayAOBTypes As String = String.Empty

        <DataMember(Name:="DisplayStreetName", EmitDefaultValue:=False)>
        Protected m_DisplayStreetName As String = String.Empty

        <DataMember(Name:="DisplayCity", EmitDefaultValue:=False)>
        Protected m_DisplayCity As String = String.Empty

        <DataMember(Name:="DisplayState", EmitDefaultValue:=False)>
        Protected m_DisplayState As String = String.Empty

        <DataMember(Name:="DisplayZIP", EmitDefaultValue:=False)>
        Protected m_DisplayZIP As String = String.Empty

        ''' <summary>
        ''' Carries the True DataField flag and is handled by the same blank-to-Nothing hooks below
        ''' as Notes.
        ''' </summary>
        <DataField("aob_referred_by", True)> _
         <DataMember(Name:="AOBReferredBy", EmitDefaultValue:=False)> _
         Protected m_AOBReferredBy As String

        Public Sub New()

        End Sub

        Public Property ClaimContractorId As IdValue
            Get
                If m_ClaimContractorId Is Nothing Then
                    m_ClaimContractorId = New IdValue()
                End If
                Return m_ClaimContractorId
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ClaimContractorId, value, "ClaimContractorId", True)
            End Set
        End Property

        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property Notes As String
            Get
                Return m_Notes
            End Get
            Set(value As String)
                SetFieldValue(m_Notes, value, "Notes", True)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Enabled, value, "Enabled", True)
            End Set
        End Property

        ''' <summary>
        ''' Rebuilds the text from AOBTypes on every read, discarding anything the setter stored.
        ''' For example, ComboText values "Water" and "Roof" give "Water, Roof", and an empty
        ''' AOBTypes gives "". A separator is added only when the text so far has non-blank content,
        ''' so a blank first entry followed by "Roof" yields "Roof" with no leading comma.
        ''' </summary>
        Public Property DisplayAOBTypes() As String
            Get
                m_DisplayAOBTypes = String.Empty
                For Each aobType As ComboData2 In AOBTypes
                    If (m_DisplayAOBTypes.Trim.Length > 0) Then
                        m_DisplayAOBTypes &= ", "
                    End If
                    m_DisplayAOBTypes &= aobType.ComboText
                Next
                Return m_DisplayAOBTypes
            End Get
            Set(value As String)
                SetFieldValue(m_DisplayAOBTypes, value, "DisplayAOBTypes", True)
            End Set
        End Property

        <DataMember(Name:="AOBTypes", EmitDefaultValue:=False)>
        Protected m_AOBTypes As InsCollection(Of ComboData2)
        ''' <summary>
        ''' Created on first read, so the DisplayAOBTypes loop never meets Nothing.
        ''' </summary>
        Public Property AOBTypes() As InsCollection(Of ComboData2)
            Get
                If m_AOBTypes Is Nothing Then
                    m_AOBTypes = New InsCollection(Of ComboData2)()
                End If
                Return m_AOBTypes
            End Get
            Set(value As InsCollection(Of ComboData2))
                SetFieldValue(m_AOBTypes, value, "AOBTypes", False)
            End Set
        End Property

        ''' <summary>
        ''' Prefers the PO box: when POBox has non-blank text, the street parts are ignored and
        ''' hasPoBoxWithNoPrefix decides whether "PO Box " is prepended. Otherwise the house number,
        ''' street and apartment are joined with single spaces, skipping a blank street or
        ''' apartment. For example, "12", "Main St", "" gives "12 Main St", while an empty house
        ''' number with "Main St" gives " Main St". Address and each of these parts must be
        ''' non-Nothing, since each is trimmed.
        ''' </summary>
        Public Property DisplayStreetName() As String
            Get
                m_DisplayStreetName = String.Empty
                If Me.Address.POBox.Trim().Length > 0 Then
                    If Me.Address.hasPoBoxWithNoPrefix() Then
                        m_DisplayStreetName = "PO Box " & Me.Address.POBox
                    Else
                        m_DisplayStreetName = Me.Address.POBox
                    End If
                Else
                    m_DisplayStreetName = Me.Address.HouseNumber
                    If Me.Address.StreetName.Trim().Length > 0 Then
                        m_DisplayStreetName &= " " & Me.Address.StreetName
                    End If
                    If Me.Address.ApartmentNumber.Trim().Length > 0 Then
                        m_DisplayStreetName &= " " & Me.Address.ApartmentNumber
                    End If
                End If
                Return m_DisplayStreetName
            End Get
            Set(value As String)
                SetFieldValue(m_DisplayStreetName, value, "DisplayStreetName", False)
            End Set
        End Property

        ''' <summary>
        ''' Returns Address.City directly. The setter writes m_DisplayCity, which this getter never
        ''' reads but the serializer does. DisplayState and DisplayZIP follow the same split.
        ''' </summary>
        Public Property DisplayCity() As String
            Get
                Return Me.Address.City
            End Get
            Set(value As String)
                SetFieldValue(m_DisplayCity, value, "DisplayCity", False)
            End Set
        End Property

        Public Property DisplayState() As String
            Get
                Return Me.Address.StateName
            End Get
            Set(value As String)
                SetFieldValue(m_DisplayState, value, "DisplayState", False)
            End Set
        End Property

        Public Property DisplayZIP() As String
            Get
                Return Me.Address.Zip
            End Get
            Set(value As String)
                SetFieldValue(m_DisplayZIP, value, "DisplayZIP", False)
            End Set
        End Property

        Public Property AOBReferredBy As String
            Get
                Return m_AOBReferredBy
            End Get
            Set(value As String)
                SetFieldValue(m_AOBReferredBy, value, "AOBReferredBy", False)
            End Set
        End Property

#Region "Serialization Methods"

        ''' <summary>
        ''' Blank Notes and AOBReferredBy become Nothing so the serializer omits them. OnSerialized
        ''' turns them back into String.Empty, so whitespace-only notes end as "" on the sending
        ''' object too.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If [String].IsNullOrWhiteSpace(m_Notes) Then
                m_Notes = Nothing
            End If

            If [String].IsNullOrWhiteSpace(m_AOBReferredBy) Then
                m_AOBReferredBy = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_Notes Is Nothing Then
                m_Notes = String.Empty
            End If

            If m_AOBReferredBy Is Nothing Then
                m_AOBReferredBy = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Absent Notes or AOBReferredBy arrive as Nothing and are set to String.Empty here,
        ''' keeping both fields non-Nothing after a round trip.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_Notes Is Nothing Then
                m_Notes = String.Empty
            End If

            If m_AOBReferredBy Is Nothing Then
                m_AOBReferredBy = String.Empty
            End If
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Each instance is one contractor-to-AOB-type pair, and both ids together are listed as the
    ''' key columns. Both are plain Integers, so an id of 0 is omitted when serializing.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="ClaimContractorClaimAOBTypeLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimContractorClaimAOBTypeLink", "", {"claimcontractor_id", "claimaobtype_id"})>
    Public Class ClaimContractorClaimAOBTypeLink
        Inherits InsObject

        <DataField("claimcontractor_id")> _
        <DataMember(Name:="ClaimContractorId", EmitDefaultValue:=False)> _
        Protected m_ClaimContractorId As Integer

        <DataField("claimaobtype_id")> _
        <DataMember(Name:="ClaimAOBTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimAOBTypeId As Integer


        Public Sub New()

        End Sub

        Public Property ClaimContractorId As Integer
            Get
                Return m_ClaimContractorId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimContractorId, value, "ClaimContractorId", True)
            End Set
        End Property

        Public Property ClaimAOBTypeId As Integer
            Get
                Return m_ClaimAOBTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimAOBTypeId, value, "ClaimAOBTypeId", True)
            End Set
        End Property

#Region "Serialization Methods"
        ''' <summary>
        ''' The hook bodies are empty, since the two Integer ids need no fix-up before or after
        ''' serialization.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

        End Sub
#End Region
    End Class
End Namespace
