Imports System
Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant

    ''' <summary>
    ''' Attorney in the ClaimFirmAttorney table
    ''' (Inherits from ClaimEntity to leverage the Name, Address, Phone, and Email capabilities)
    ''' </summary>
    <Serializable(), _
    DataContract(Name:="ClaimAttorney", Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    Attributes.DataTable("connection_company", "ClaimFirmAttorney", "", New String() {"claimfirm_id", "claimattorney_num"}), _
    Attributes.Entity("ClaimFirmAttorneyNameLink", "ClaimFirmAttorneyAddressLink", "ClaimFirmAttorneyPhoneLink", "ClaimFirmAttorneyEmailLink", True, False, False, False, False)> _
    Public Class Attorney
        Inherits ClaimEntity

#Region " Class Variables "

        ''' <summary>
        ''' Together with claimattorney_num this forms the table key declared on the class. An
        ''' attorney is therefore identified by its firm plus its number within that firm, not by a
        ''' single id. With EmitDefaultValue off, a key value of 0 is left out of the payload and
        ''' reads back as 0.
        ''' </summary>
        <Attributes.DataField("claimfirm_id")> _
        <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)> _
        Protected m_ClaimFirmId As Integer

        <Attributes.DataField("claimattorney_num")> _
        <DataMember(Name:="ClaimAttorneyNum", EmitDefaultValue:=False)> _
        Protected m_ClaimAttorneyNum As Integer

        <Attributes.DataField("claimpayee_id")> _
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
      Protected m_ClaimPayeeId As Integer

        ''' <summary>
        ''' EmitDefaultValue:=False means a False value is never written. The receiver gets the
        ''' default False, so a disabled attorney and an omitted member look the same.
        ''' </summary>
        <Attributes.DataField("enabled")> _
        <DataMember(Name:="Enabled", EmitDefaultValue:=False)> _
        Protected m_Enabled As Boolean

        ''' <summary>
        ''' Empty or whitespace-only text is cleared to Nothing by OnSerializingMethod, so this
        ''' member is then omitted from the payload.
        ''' </summary>
        <Attributes.DataField("display_name", True)> _
        <DataMember(Name:="ListName", EmitDefaultValue:=False)> _
        Protected m_ListName As String

        <Attributes.DataField("display_address", True)> _
        <DataMember(Name:="ListAddress", EmitDefaultValue:=False)> _
        Protected m_ListAddress As String

#End Region

#Region " Properties "

        Public Property ClaimFirmId As Integer
            Get
                Return m_ClaimFirmId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimFirmId, value, "ClaimFirmId", True)
            End Set
        End Property

        Public Property ClaimAttorneyNum As Integer
            Get
                Return m_ClaimAttorneyNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimAttorneyNum, value, "ClaimAttorneyNum", True)
            End Set
        End Property

        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_Enabled, value, "Enabled", True)
            End Set
        End Property

        Public Property ListName As String
            Get
                Return m_ListName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ListName, value, "ListName", True)
            End Set
        End Property

        Public ReadOnly Property UnformattedListName As String
            Get
                ' ListName must not be Nothing here, or Trim throws. Outer whitespace is trimmed
                ' first, then each Environment.NewLine inside becomes one space. For example, "
                ' Ann Lee" & vbCrLf & "Esq. " gives "Ann Lee Esq.". On .NET Framework, NewLine is
                ' CR LF, so a lone LF is left as is.
                Return ListName.Trim.Replace(Environment.NewLine, " ")
            End Get
        End Property

        Public Property ListAddress As String
            Get
                Return m_ListAddress
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ListAddress, value, "ListAddress", True)
            End Set
        End Property

        Public ReadOnly Property UnformattedListAddress As String
            Get
                ' Same rule as UnformattedListName: ListAddress must not be Nothing, and only CR
                ' LF pairs are replaced.
                Return ListAddress.Trim.Replace(Environment.NewLine, " ")
            End Get
        End Property

#End Region

#Region " Event Handlers "

        ''' <summary>
        ''' Ensures all non-populated strings are set to nothing prior to serialization.
        ''' </summary>
        ''' <param name="context">The method that fires before serialization and is used to
        ''' determine the streaming context</param>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' The fields are assigned directly, not through the property setters, so SetFieldValue
            ' is not called for these changes. Whitespace-only text such as "   " is treated the
            ' same as empty.
            If String.IsNullOrWhiteSpace(m_ListName) Then m_ListName = Nothing
            If String.IsNullOrWhiteSpace(m_ListAddress) Then m_ListAddress = Nothing
        End Sub

        ''' <summary>
        ''' Ensures all strings set to nothing after serialization are set back to String.Empty
        ''' </summary>
        ''' <param name="context">The method that fires after serialization and is used to
        ''' determine the streaming context</param>
        ''' <remarks>This ensures that nothing has been changed after the object has been serialized</remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs after the object has been written, so the live object never keeps Nothing.
            ' A whitespace-only value ends up here as String.Empty, not as the original spaces.
            If m_ListName Is Nothing Then m_ListName = String.Empty
            If m_ListAddress Is Nothing Then m_ListAddress = String.Empty
        End Sub

        ''' <summary>
        ''' Ensures all strings set to nothing after deserialization are set back to String.Empty
        ''' </summary>
        ''' <param name="context">The method that fires after deserialization and is used to
        ''' determine the streaming context</param>
        ''' <remarks>This ensures that all strings that have been set to nothing
        ''' post-deseriazation are set back to String.Empty</remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members omitted from the payload are never assigned during deserialization, so they
            ' arrive as Nothing. Resetting them gives readers such as UnformattedListName an empty
            ' string instead.
            If m_ListName Is Nothing Then m_ListName = String.Empty
            If m_ListAddress Is Nothing Then m_ListAddress = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Represents a Carrier Adjuster (ClaimCarrierAdjuster) object.
    ''' </summary>
    <Serializable(), _
   DataContract(Name:="ClaimCarrierAdjuster", Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
   Attributes.DataTable("connection_company", "ClaimCarrierAdjuster", "claimcarrieradjuster_id", New String() {"claimcarrieradjuster_id"}), _
   Attributes.Entity("ClaimCarrierAdjusterNameLink", "ClaimCarrierAdjusterAddressLink", "ClaimCarrierAdjusterPhoneLink", "ClaimCarrierAdjusterEmailLink", True, False, False, False, False)> _
   Public Class CarrierAdjuster
        Inherits ClaimEntity

#Region " Class Variables "

        ''' <summary>
        ''' Unlike Attorney, the table key is this single id. This class has no serialization hooks
        ''' because it declares no string fields of its own.
        ''' </summary>
        <Attributes.DataField("claimcarrieradjuster_id")> _
        <DataMember(Name:="CarrierAdjusterId", EmitDefaultValue:=False)> _
        Protected m_CarrierAdjusterId As Integer

        <Attributes.DataField("claimcarrier_id")> _
        <DataMember(Name:="CarrierId", EmitDefaultValue:=False)> _
        Protected m_CarrierId As Integer

        <Attributes.DataField("claimpayee_id")> _
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeId As Integer

        ''' <summary>
        ''' As with Attorney.Enabled, False is never emitted, so an inactive adjuster and an omitted
        ''' member read the same on the receiving side.
        ''' </summary>
        <Attributes.DataField("active")> _
        <DataMember(Name:="Active", EmitDefaultValue:=False)> _
        Protected m_Active As Boolean

#End Region

#Region " Properties "

        ''' <summary>
        ''' The internal id of the carrier adjuster
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property CarrierAdjusterId() As Integer
            Get
                Return m_CarrierAdjusterId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CarrierAdjusterId, value, "CarrierAdjusterId", True)
            End Set
        End Property

        ''' <summary>
        ''' The internal id of the carrier
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property CarrierId() As Integer
            Get
                Return m_CarrierId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CarrierId, value, "CarrierId", True)
            End Set
        End Property


        ''' <summary>
        ''' The internal id of the claimpayee
        ''' </summary>
        ''' <value>Integer</value>
        ''' <returns>Integer</returns>
        Public Property ClaimPayeeId() As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        ''' <summary>
        ''' True if the adjuster is still active
        ''' </summary>
        ''' <value>Boolean</value>
        ''' <returns>Boolean</returns>
        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Active, value, "Active", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
