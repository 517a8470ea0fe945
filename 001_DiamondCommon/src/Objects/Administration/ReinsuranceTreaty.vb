' Represents one reinsurance treaty row, mapping each field to a column through DataField and to a
' contract member through DataMember, with StatusCode also serving the IStatusCode interface.
' Scalar properties write through the inherited SetFieldValue. The layer and policy collections
' are created on first read and registered by name in the cached Children list, so they can be
' requested together with the treaty. Three serialization callbacks work as a set: just before
' serializing, blank strings and empty dates become Nothing so they are omitted, and after
' serializing and after deserializing they are set back to String.Empty and empty dates.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Administration
    ''' <summary>
    ''' Value object representing a reinsurance treaty.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "ReinsuranceTreaty")>
    <DataTable("Connection_Company", "ReinsuranceTreaty", "", New String() {"reinsurancetreaty_id"})>
    <DataFieldMissing("added_date")>
    Public Class ReinsuranceTreaty
        Inherits InsTableObject
        Implements IStatusCode

#Region " Constructor "
#End Region

#Region " Field Declarations "
        ''' <summary>
        ''' reinsurancetreaty_id is the key column named in the DataTable attribute.
        ''' </summary>
        <DataField("reinsurancetreaty_id")> <DataMember(Name:="ReinsuranceTreatyId", EmitDefaultValue:=False)> Protected m_ReinsuranceTreatyId As Integer
        <DataField("treatynumber")> <DataMember(Name:="TreatyNumber", EmitDefaultValue:=False)> Protected m_treatynumber As String
        <DataField("reinsurer")> <DataMember(Name:="Reinsurer", EmitDefaultValue:=False)> Protected m_reinsurer As String
        <DataField("cover_num")> <DataMember(Name:="CoverNum", EmitDefaultValue:=False)> Protected m_CoverNum As String
        ''' <summary>
        ''' These two dates and m_ExpansionDate are the only fields, besides the three strings
        ''' above, that the serialization callbacks touch.
        ''' </summary>
        <DataField("effectivedate")> <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_effectivedate As InsDateTime
        <DataField("expirationdate")> <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> Protected m_expirationdate As InsDateTime
        ''' <summary>
        ''' State, premium basis, status, reinsurance status and termination method are Private,
        ''' while most other fields are Protected. Derived classes can reach these five only through
        ''' their properties.
        ''' </summary>
        <DataField("state_id")> <DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_state_id As Integer
        <DataField("premiumbasis_id")> <DataMember(Name:="PremiumBasisId", EmitDefaultValue:=False)> Private m_premiumbasis_id As Integer
        ''' <summary>
        ''' Basis percent and commission are Single, while the ceded commission rate, attachment
        ''' point and treaty limit below are Decimal. Values copied between them change type and
        ''' precision.
        ''' </summary>
        <DataField("basispercent")> <DataMember(Name:="BasisPercent", EmitDefaultValue:=False)> Protected m_Basispercent As Single
        <DataField("commission")> <DataMember(Name:="Commission", EmitDefaultValue:=False)> Protected m_Commission As Single
        ''' <summary>
        ''' Column status_id is exposed as StatusCode, which is the member IStatusCode requires.
        ''' </summary>
        <DataField("status_id")> <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Private m_StatusCode As Integer
        <DataField("reinsurancestatustype_id")> <DataMember(Name:="ReinsuranceStatus", EmitDefaultValue:=False)> Private m_ReinsuranceStatus As Integer
        <DataField("reinsuranceterminationmethodtype_id")> <DataMember(Name:="ReinsuranceTerminationMethodId", EmitDefaultValue:=False)> Private m_ReinsuranceTerminationMethodId As Integer
        <DataField("company_reinsurancecompanybroker_id")> <DataMember(Name:="ReinsuranceCompanyId", EmitDefaultValue:=False)> Protected m_ReinsuranceCompanyId As Integer
        <DataField("broker_reinsurancecompanybroker_id")> <DataMember(Name:="ReinsuranceBrokerId", EmitDefaultValue:=False)> Protected m_ReinsuranceBrokerId As Integer
        <DataField("expansion_date")> <DataMember(Name:="ExpansionDate", EmitDefaultValue:=False)> Protected m_ExpansionDate As InsDateTime
        <DataField("ceded_commission_rate")> <DataMember(Name:="CededCommissionRate", EmitDefaultValue:=False)> Protected m_CededCommissionRate As Decimal
        <DataField("attachment_point")> <DataMember(Name:="AttachmentPoint", EmitDefaultValue:=False)> Protected m_AttachmentPoint As Decimal
        <DataField("treaty_limit")> <DataMember(Name:="TreatyLimit", EmitDefaultValue:=False)> Protected m_TreatyLimit As Decimal

        ''' <summary>
        ''' Caches the child registrations. NonSerialized keeps it out of the binary stream, so
        ''' after deserialization it is Nothing and the Children getter rebuilds it on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of ReinsuranceTreaty)
        ''' <summary>
        ''' Serialized payloads carry the contract name ReinsuranceContactTypeId, whatever the field
        ''' or property is called. Changing that name changes the contract.
        ''' </summary>
        <DataField("reinsurancecontracttype_id")> <DataMember(Name:="ReinsuranceContactTypeId", EmitDefaultValue:=False)> Protected m_ReinsuranceContractTypeId As Byte

#End Region

#Region " Property Accessors "
        ''' <summary>
        ''' Gets or Sets the ReinsuranceTreatyId.
        ''' </summary>
        Public Property ReinsuranceTreatyId() As Integer
            Get
                Return m_ReinsuranceTreatyId
            End Get
            Set(ByVal Value As Integer)
                ' Each property setter in this class forwards the field, the new value and the
                ' property name to SetFieldValue. Every setter passes True as the last argument
                ' except ReinsuranceTreatyLayers.
                Me.SetFieldValue(m_ReinsuranceTreatyId, Value, "ReinsuranceTreatyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the TreatyNumber.
        ''' </summary>
        Public Property TreatyNumber() As String
            Get
                Return m_treatynumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_treatynumber, Value, "TreatyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the Reinsurer.
        ''' </summary>
        Public Property Reinsurer() As String
            Get
                Return m_reinsurer
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_reinsurer, Value, "Reinsurer", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the CoverNum.
        ''' </summary>
        Public Property CoverNum() As String
            Get
                Return m_CoverNum
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_CoverNum, Value, "CoverNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the EffectiveDate.
        ''' </summary>
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_effectivedate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(m_effectivedate, Value, "EffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the ExpirationDate.
        ''' </summary>
        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_expirationdate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(m_expirationdate, Value, "ExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the State Id.
        ''' </summary>
        Public Property StateId() As Integer
            Get
                Return m_state_id
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_state_id, Value, "StateId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Premium Basis Id.
        ''' </summary>
        Public Property PremiumBasisId() As Integer
            Get
                Return m_premiumbasis_id
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_premiumbasis_id, Value, "PremiumBasisId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Basis Percent.
        ''' </summary>
        Public Property BasisPercent() As Single
            Get
                Return m_Basispercent
            End Get
            Set(ByVal Value As Single)
                Me.SetFieldValue(m_Basispercent, Value, "BasisPercent", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Commission.
        ''' </summary>
        Public Property Commission() As Single
            Get
                Return m_Commission
            End Get
            Set(ByVal Value As Single)
                Me.SetFieldValue(m_Commission, Value, "Commission", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the status code
        ''' </summary>
        Public Property StatusCode() As Integer Implements Interfaces.IStatusCode.StatusCode
            Get
                ' Implementing IStatusCode.StatusCode means code that holds the object through
                ' that interface reads and writes this same field.
                Return m_StatusCode
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_StatusCode, Value, "StatusCode", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the Reinsurance Status.
        ''' </summary>
        Public Property ReinsuranceStatus() As Integer
            Get
                Return m_ReinsuranceStatus
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_ReinsuranceStatus, Value, "ReinsuranceStatus", True)
            End Set
        End Property

        ''' <summary>
        '''Gets or Sets the Reinsurance termination method Id
        ''' </summary>
        Public Property ReinsuranceTerminationMethodId() As Integer
            Get
                Return m_ReinsuranceTerminationMethodId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_ReinsuranceTerminationMethodId, Value, "ReinsuranceTerminationMethodId", True)
            End Set
        End Property
        ''' <summary>
        ''' Gets or Sets the ReinsuranceCompanyId.
        ''' </summary>
        Public Property ReinsuranceCompanyId() As Integer
            Get
                Return m_ReinsuranceCompanyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_ReinsuranceCompanyId, Value, "ReinsuranceCompanyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the ReinsuranceBrokerId.
        ''' </summary>
        Public Property ReinsuranceBrokerId() As Integer
            Get
                Return m_ReinsuranceBrokerId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_ReinsuranceBrokerId, Value, "ReinsuranceBrokerId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the Expansion Date.
        ''' </summary>
        Public Property ExpansionDate() As InsDateTime
            Get
                Return m_ExpansionDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(m_ExpansionDate, Value, "ExpansionDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the CededCommissionRate.
        ''' </summary>
        Public Property CededCommissionRate() As Decimal
            Get
                Return m_CededCommissionRate
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(m_CededCommissionRate, Value, "CededCommissionRate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the AttachmentPoint.
        ''' </summary>
        Public Property AttachmentPoint() As Decimal
            Get
                Return m_AttachmentPoint
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(m_AttachmentPoint, Value, "AttachmentPoint", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the TreatyLimit.
        ''' </summary>
        Public Property TreatyLimit() As Decimal
            Get
                Return m_TreatyLimit
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(m_TreatyLimit, Value, "TreatyLimit", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the reinsurance contract type ID.
        ''' </summary>
        Public Property ReinsuranceContractTypeId As Byte
            Get
                Return m_ReinsuranceContractTypeId
            End Get
            Set(value As Byte)
                ' The Byte type limits this id to the range 0 through 255.
                Me.SetFieldValue(m_ReinsuranceContractTypeId, value, "ReinsuranceContractTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Set the ReinsuranceTreaty's Child ReinsuranceTreatyLayers.
        ''' </summary>
        Public Property ReinsuranceTreatyLayers() As InsCollection(Of ReinsuranceTreatyLayer)
            Get
                ' Created on first read, so callers and the Children registration get a collection
                ' without needing a null check.
                If m_ReinsuranceTreatyLayers Is Nothing Then m_ReinsuranceTreatyLayers = New InsCollection(Of ReinsuranceTreatyLayer)
                Return m_ReinsuranceTreatyLayers
            End Get
            Set(ByVal Value As InsCollection(Of ReinsuranceTreatyLayer))
                ' Unlike every other setter here, this one passes False as the last SetFieldValue
                ' argument, while the matching ReinsurancePolicies setter passes True.
                Me.SetFieldValue(m_ReinsuranceTreatyLayers, Value, "ReinsuranceTreatyLayers", False)
            End Set
        End Property
        ''' <summary>
        ''' The backing field is declared after its property and has neither a DataMember nor a
        ''' DataField attribute.
        ''' </summary>
        Private m_ReinsuranceTreatyLayers As InsCollection(Of ReinsuranceTreatyLayer)

        ''' <summary>
        ''' Gets or Set the ReinsuranceTreaty's Child ReinsurancePolicies.
        ''' </summary>
        Public Property ReinsurancePolicies() As InsCollection(Of ReinsurancePolicy)
            Get
                ' Created lazily in the same way as the layer collection.
                If m_ReinsurancePolicies Is Nothing Then m_ReinsurancePolicies = New InsCollection(Of ReinsurancePolicy)
                Return m_ReinsurancePolicies
            End Get
            Set(ByVal Value As InsCollection(Of ReinsurancePolicy))
                Me.SetFieldValue(m_ReinsurancePolicies, Value, "ReinsurancePolicies", True)
            End Set
        End Property
        Private m_ReinsurancePolicies As InsCollection(Of ReinsurancePolicy)

        ''' <summary>
        ''' Gets the child objects of the current ReinsuranceTreaty object to request in a broker service call.
        ''' </summary>
        ''' <returns>List of Children.</returns>
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance and then reused. The registered lambdas take the treaty
                ' as the parameter x instead of capturing Me.
                If m_Children Is Nothing Then
                    ' Starts from the base class's Children, so anything the base registers stays
                    ' in the list, then adds this class's two collections.
                    m_Children = New Children(Of ReinsuranceTreaty)(MyBase.Children)
                    ' Each entry pairs a name with a getter and a setter. The getter goes through
                    ' the lazy property, so reading an entry yields an empty collection rather
                    ' than Nothing.
                    m_Children.Add(Of InsCollection(Of ReinsuranceTreatyLayer))("ReinsuranceTreatyLayers", Function(x) x.ReinsuranceTreatyLayers, Sub(x, y) x.ReinsuranceTreatyLayers = y)
                    m_Children.Add(Of InsCollection(Of ReinsurancePolicy))("ReinsurancePolicies", Function(x) x.ReinsurancePolicies, Sub(x, y) x.ReinsurancePolicies = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' Fix to ensure that Diamond.Client.Common.Proxy.SerializeObject() does not cause ArgumentNullException for System.String if set to Nothing.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Before serializing, blank or whitespace strings become Nothing, so
            ' EmitDefaultValue:=False omits them. Example: a CoverNum of "   " is sent as absent.
            If String.IsNullOrWhiteSpace(m_treatynumber) Then m_treatynumber = Nothing
            If String.IsNullOrWhiteSpace(m_reinsurer) Then m_reinsurer = Nothing
            If String.IsNullOrWhiteSpace(m_CoverNum) Then m_CoverNum = Nothing
            ' Empty dates get SetToNothing to match the strings. Numeric fields are not touched,
            ' because EmitDefaultValue:=False already omits their zero values.
            If m_effectivedate.IsEmpty Then m_effectivedate.SetToNothing()
            If m_expirationdate.IsEmpty Then m_expirationdate.SetToNothing()
            If m_ExpansionDate.IsEmpty Then m_ExpansionDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Fix to restore nulls to the hydrated object.
        ''' </summary>
        <Global.System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' After serialization, the same six fields go back to String.Empty and empty dates. A
            ' CoverNum that was "   " is now String.Empty rather than its original whitespace.
            If m_treatynumber Is Nothing Then m_treatynumber = String.Empty
            If m_reinsurer Is Nothing Then m_reinsurer = String.Empty
            If m_CoverNum Is Nothing Then m_CoverNum = String.Empty
            If m_effectivedate.IsNothing Then m_effectivedate.SetToEmpty()
            If m_expirationdate.IsNothing Then m_expirationdate.SetToEmpty()
            If m_ExpansionDate.IsNothing Then m_ExpansionDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Ensure that Diamond.Client.Common.Proxy.SerializeObject() does not break if there are NULL values in the database. 
        ''' </summary>
        <Global.System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Deserialization runs no constructor, so omitted members arrive as Nothing. This
            ' restores String.Empty and empty dates, leaving readers in the same state as after
            ' OnSerializedMethod.
            If m_treatynumber Is Nothing Then m_treatynumber = String.Empty
            If m_reinsurer Is Nothing Then m_reinsurer = String.Empty
            If m_CoverNum Is Nothing Then m_CoverNum = String.Empty
            ' A field added to OnSerializingMethod needs matching lines here and in
            ' OnSerializedMethod, or it stays Nothing after a round trip.
            If m_effectivedate.IsNothing Then m_effectivedate.SetToEmpty()
            If m_expirationdate.IsNothing Then m_expirationdate.SetToEmpty()
            If m_ExpansionDate.IsNothing Then m_ExpansionDate.SetToEmpty()
        End Sub
#End Region
    End Class
End Namespace
