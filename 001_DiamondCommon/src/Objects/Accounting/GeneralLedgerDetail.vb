' Holds one set of general-ledger detail as ten child members: four GLClaimsInfo collections, two
' GLAdjustments collections, one GLPremiumBySubline collection, one GeneralLedgerEntryDetail
' collection and two GLSummary totals. Each property getter creates its member on first read, so
' callers never get Nothing, and each setter hands the new value to the inherited SetFieldValue.
' The Children property registers the same ten members by name with a getter and setter that go
' through the public properties, so generic code walking the children sees the same lazily created
' objects. Only the backing fields carry DataMember, and the class lists the five element and
' summary types as KnownType for the data contract serializer.
Imports System.Runtime.Serialization

Namespace Objects.Accounting
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), KnownType(GetType(GeneralLedgerEntryDetail)), KnownType(GetType(GLSummary)), KnownType(GetType(GLAdjustments)), KnownType(GetType(GLClaimsInfo)), KnownType(GetType(GLPremiumBySubline))> 
    Partial Public Class GeneralLedgerDetail
        Inherits InsObject
#Region "Constructor(s)"
        ''' <summary>
        ''' Creates no child members; each one is built on its first property read instead.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
#End Region

#Region "Property Declarations"

        'Claims
        Public Property LossReserves() As InsCollection(Of GLClaimsInfo)
            Get
                ' The new empty collection is stored in the field, so later reads, including those
                ' made through Children, return this same instance rather than a fresh one.
                If Me.m_LossReserves Is Nothing Then Me.m_LossReserves = New InsCollection(Of GLClaimsInfo)()
                Return Me.m_LossReserves
            End Get
            Set(ByVal value As InsCollection(Of GLClaimsInfo))
                ' Every collection setter here passes False as the last argument, while the two
                ' GLSummary setters pass True; what that flag does is decided inside
                ' SetFieldValue.
                SetFieldValue(Me.m_LossReserves, value, "LossReserves", False)
            End Set
        End Property

        Public Property OtherRecovery() As InsCollection(Of GLClaimsInfo)
            Get
                If Me.m_OtherRecovery Is Nothing Then Me.m_OtherRecovery = New InsCollection(Of GLClaimsInfo)()
                Return Me.m_OtherRecovery
            End Get
            Set(ByVal value As InsCollection(Of GLClaimsInfo))
                SetFieldValue(Me.m_OtherRecovery, value, "OtherRecovery", False)
            End Set
        End Property

        Public Property Subro() As InsCollection(Of GLClaimsInfo)
            Get
                If Me.m_Subro Is Nothing Then Me.m_Subro = New InsCollection(Of GLClaimsInfo)()
                Return Me.m_Subro
            End Get
            Set(ByVal value As InsCollection(Of GLClaimsInfo))
                SetFieldValue(Me.m_Subro, value, "Subro", False)
            End Set
        End Property

        Public Property Salvage() As InsCollection(Of GLClaimsInfo)
            Get
                If Me.m_Salvage Is Nothing Then Me.m_Salvage = New InsCollection(Of GLClaimsInfo)()
                Return Me.m_Salvage
            End Get
            Set(value As InsCollection(Of GLClaimsInfo))
                SetFieldValue(Me.m_Salvage, value, "Salvage", False)
            End Set
        End Property

        'Adjustments
        Public Property AgencyStatementAdjustments() As InsCollection(Of GLAdjustments)
            Get
                If Me.m_AgencyStatementAdjustments Is Nothing Then Me.m_AgencyStatementAdjustments = New InsCollection(Of GLAdjustments)()
                Return Me.m_AgencyStatementAdjustments
            End Get
            Set(ByVal value As InsCollection(Of GLAdjustments))
                SetFieldValue(Me.m_AgencyStatementAdjustments, value, "AgencyStatementAdjustments", False)
            End Set
        End Property
        Public Property PolicyAdjustments() As InsCollection(Of GLAdjustments)
            Get
                If Me.m_PolicyAdjustments Is Nothing Then Me.m_PolicyAdjustments = New InsCollection(Of GLAdjustments)()
                Return Me.m_PolicyAdjustments
            End Get
            Set(ByVal value As InsCollection(Of GLAdjustments))
                SetFieldValue(Me.m_PolicyAdjustments, value, "PolicyAdjustments", False)
            End Set
        End Property

        ''' <summary>
        ''' Serialized under the name BatchTotal and omitted while still Nothing; because the getter
        ''' fills the field on first read, a summary that was ever read is written even if it holds
        ''' only defaults.
        ''' </summary>
        <DataMember(Name:="BatchTotal", EmitDefaultValue:=False)> Private m_BatchTotal As GLSummary
        Public Property BatchTotal() As GLSummary
            Get
                If m_BatchTotal Is Nothing Then
                    m_BatchTotal = New GLSummary
                    ' Unlike the collection getters, this one calls ResetIsChanged on the fresh
                    ' GLSummary before returning it.
                    m_BatchTotal.ResetIsChanged()
                End If
                Return m_BatchTotal
            End Get
            Set(ByVal value As GLSummary)
                SetFieldValue(m_BatchTotal, value, "BatchTotal", True)
            End Set
        End Property

        'Premium & Credits
        Public Property PremiumBySubline() As InsCollection(Of GLPremiumBySubline)
            Get
                If Me.m_PremiumBySubline Is Nothing Then Me.m_PremiumBySubline = New InsCollection(Of GLPremiumBySubline)()
                Return Me.m_PremiumBySubline
            End Get
            Set(ByVal value As InsCollection(Of GLPremiumBySubline))
                SetFieldValue(Me.m_PremiumBySubline, value, "PremiumBySubline", False)
            End Set
        End Property

        Public Property Commissions() As InsCollection(Of GeneralLedgerEntryDetail)
            Get
                If Me.m_Commissions Is Nothing Then Me.m_Commissions = New InsCollection(Of GeneralLedgerEntryDetail)()
                Return Me.m_Commissions
            End Get
            Set(ByVal value As InsCollection(Of GeneralLedgerEntryDetail))
                SetFieldValue(Me.m_Commissions, value, "Commissions", False)
            End Set
        End Property

        ''' <summary>
        ''' A second summary, built and reset the same way as BatchTotal but in its own field, so
        ''' lazy creation gives the two totals separate instances.
        ''' </summary>
        <DataMember(Name:="PolicyAdjustmentsBatchTotal", EmitDefaultValue:=False)> Private m_PolicyAdjustmentsBatchTotal As GLSummary
        Public Property PolicyAdjustmentsBatchTotal() As GLSummary
            Get
                If m_PolicyAdjustmentsBatchTotal Is Nothing Then
                    m_PolicyAdjustmentsBatchTotal = New GLSummary
                    m_PolicyAdjustmentsBatchTotal.ResetIsChanged()
                End If
                Return m_PolicyAdjustmentsBatchTotal
            End Get
            Set(ByVal value As GLSummary)
                SetFieldValue(m_PolicyAdjustmentsBatchTotal, value, "PolicyAdjustmentsBatchTotal", True)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized keeps the registry out of binary serialization, and having no DataMember
        ''' keeps it out of the data contract, so a deserialized object rebuilds it on its first
        ''' Children read.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of GeneralLedgerDetail)
        ''' <summary>
        ''' Each collection field is serialized under its property's name and left out of the
        ''' payload while it is Nothing.
        ''' </summary>
        <DataMember(Name:="AgencyStatementAdjustments", EmitDefaultValue:=False)>
        Private m_AgencyStatementAdjustments As InsCollection(Of GLAdjustments)
        <DataMember(Name:="Commissions", EmitDefaultValue:=False)>
        Private m_Commissions As InsCollection(Of GeneralLedgerEntryDetail)
        <DataMember(Name:="LossReserves", EmitDefaultValue:=False)>
        Private m_LossReserves As InsCollection(Of GLClaimsInfo)
        <DataMember(Name:="OtherRecovery", EmitDefaultValue:=False)>
        Private m_OtherRecovery As InsCollection(Of GLClaimsInfo)
        <DataMember(Name:="PolicyAdjustments", EmitDefaultValue:=False)>
        Private m_PolicyAdjustments As InsCollection(Of GLAdjustments)
        <DataMember(Name:="PremiumBySubline", EmitDefaultValue:=False)>
        Private m_PremiumBySubline As InsCollection(Of GLPremiumBySubline)
        <DataMember(Name:="Salvage", EmitDefaultValue:=False)>
        Private m_Salvage As InsCollection(Of GLClaimsInfo)
        <DataMember(Name:="Subro", EmitDefaultValue:=False)>
        Private m_Subro As InsCollection(Of GLClaimsInfo)
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' MyBase.Children is read once, when this registry is first built, and passed
                    ' to the new registry's constructor.
                    m_Children = New Children(Of GeneralLedgerDetail)(MyBase.Children)
                    ' Each entry pairs a name with a getter and a setter lambda over a
                    ' GeneralLedgerDetail; the getter goes through the public property, so reading
                    ' a child this way creates it if it was Nothing, and the setter goes through
                    ' SetFieldValue.
                    m_Children.Add(Of InsCollection(Of GLClaimsInfo))("LossReserves", Function(x) x.LossReserves, Sub(x, y) x.LossReserves = y)
                    m_Children.Add(Of InsCollection(Of GLClaimsInfo))("OtherRecovery", Function(x) x.OtherRecovery, Sub(x, y) x.OtherRecovery = y)
                    m_Children.Add(Of InsCollection(Of GLClaimsInfo))("Subro", Function(x) x.Subro, Sub(x, y) x.Subro = y)
                    m_Children.Add(Of InsCollection(Of GLClaimsInfo))("Salvage", Function(x) x.Salvage, Sub(x, y) x.Salvage = y)


                    m_Children.Add(Of InsCollection(Of GLAdjustments))("AgencyStatementAdjustments", Function(x) x.AgencyStatementAdjustments, Sub(x, y) x.AgencyStatementAdjustments = y)
                    m_Children.Add(Of InsCollection(Of GLAdjustments))("PolicyAdjustments", Function(x) x.PolicyAdjustments, Sub(x, y) x.PolicyAdjustments = y)

                    ' The two GLSummary entries are registered as single objects with the
                    ' GLSummary type argument, not as collections.
                    m_Children.Add(Of GLSummary)("BatchTotal", Function(x) x.BatchTotal, Sub(x, y) x.BatchTotal = y)
                    m_Children.Add(Of InsCollection(Of GLPremiumBySubline))("PremiumBySubline", Function(x) x.PremiumBySubline, Sub(x, y) x.PremiumBySubline = y)
                    m_Children.Add(Of InsCollection(Of GeneralLedgerEntryDetail))("Commissions", Function(x) x.Commissions, Sub(x, y) x.Commissions = y)
                    m_Children.Add(Of GLSummary)("PolicyAdjustmentsBatchTotal", Function(x) x.PolicyAdjustmentsBatchTotal, Sub(x, y) x.PolicyAdjustmentsBatchTotal = y)
                End If
                ' The ten Add calls run only while m_Children is Nothing, so the registry is built
                ' once per instance and reused after that.
                Return m_Children
            End Get
        End Property

#End Region

#Region "Serialization Methods"
        ''' <summary>
        ''' All three serialization hooks have empty bodies, so these fields are written and read
        ''' exactly as they stand, unlike the string handling in GeneralLedgerVendorEntryDetail.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
#End Region

    End Class
End Namespace
