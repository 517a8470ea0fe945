' Carries one agency book transfer plan row, together with its child collection of
' AgencyBookTransfer items, between the data layer and serialized payloads. Every setter routes
' through the inherited SetFieldValue with the property's own name. The child collection is
' exposed to the base class through the Children registry. The three serialization callbacks form
' a cycle. Blank strings and an empty EffectiveDate become Nothing just before writing, so
' EmitDefaultValue:=False drops them. After writing and after reading they are set back to empty,
' so callers get empty values rather than Nothing for those fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    <DataTable("connection_company", "AgencyBookTransferPlan", "", "agencybooktransferplan_id")>
    <DataFieldMissing("added_date")>
    Partial Public Class AgencyBookTransferPlan
        Inherits InsTableObject

#Region " Member Variables "

        ''' <summary>
        ''' With EmitDefaultValue:=False, an Id of 0 is left out of the payload, as is a Status of
        ''' False below. An omitted member reads back as that same default.
        ''' </summary>
        <DataField("agencybooktransferplan_id")>
        <DataMember(Name:="AgencyBookTransferPlanId", EmitDefaultValue:=False)>
        Protected m_AgencyBookTransferPlanId As Integer

        <DataField("abt_plan_dscr")>
        <DataMember(Name:="ABT_Plan_Dscr", EmitDefaultValue:=False)>
        Protected m_ABT_Plan_Dscr As String

        <DataField("status")>
        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Protected m_Status As Boolean

        <DataField("detailstatuscode_id")>
        <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
        Protected m_DetailStatusCodeId As Integer

        ''' <summary>
        ''' This field and the three after it pass True as a second DataField argument, which the
        ''' four fields above do not.
        ''' </summary>
        <DataField("agencybooktransfertype_dscr", True)>
        <DataMember(Name:="AgencyBookTransferType_Dscr", EmitDefaultValue:=False)>
        Protected m_AgencyBookTransferType_Dscr As String

        <DataField("agencyname", True)>
        <DataMember(Name:="AgencyName", EmitDefaultValue:=False)>
        Protected m_AgencyName As String

        <DataField("agencyproducername", True)>
        <DataMember(Name:="AgencyProducerName", EmitDefaultValue:=False)>
        Protected m_AgencyProducerName As String

        <DataField("eff_date", True)>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime

#End Region

#Region " Properties "

        Public Property AgencyBookTransferPlanId As Integer
            Get
                Return m_AgencyBookTransferPlanId
            End Get
            Set(ByVal value As Integer)
                ' Each setter hands its backing field to the inherited SetFieldValue with the
                ' property's name and True. The child collection setter further down is the one
                ' that passes False.
                SetFieldValue(Of Integer)(m_AgencyBookTransferPlanId, value, "AgencyBookTransferPlanId", True)
            End Set
        End Property

        Public Property ABT_Plan_Dscr As String
            Get
                Return m_ABT_Plan_Dscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ABT_Plan_Dscr, value, "ABT_Plan_Dscr", True)
            End Set
        End Property

        Public Property Status As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Status, value, "Status", True)
            End Set
        End Property

        Public Property DetailStatusCodeId As Integer
            Get
                Return m_DetailStatusCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_DetailStatusCodeId, value, "DetailStatusCodeId", True)
            End Set
        End Property

        Public Property AgencyBookTransferType_Dscr As String
            Get
                Return m_AgencyBookTransferType_Dscr
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AgencyBookTransferType_Dscr, value, "AgencyBookTransferType_Dscr", True)
            End Set
        End Property

        Public Property AgencyName As String
            Get
                Return m_AgencyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AgencyName, value, "AgencyName", True)
            End Set
        End Property

        Public Property AgencyProducerName As String
            Get
                Return m_AgencyProducerName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AgencyProducerName, value, "AgencyProducerName", True)
            End Set
        End Property

        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

#End Region

#Region " Child Objects "

        ''' <summary>
        ''' The getter can never return Nothing, because it creates an empty collection on first
        ''' read, even after the setter stored Nothing.
        ''' </summary>
        Public Property AgencyBookTransfers As InsCollection(Of AgencyBookTransfer)
            Get
                ' A plan whose collection was never read keeps the field Nothing, so the member is
                ' omitted when serialized. Once the collection has been read it is an empty
                ' collection, which is not a default value and is therefore written.
                If m_AgencyBookTransfers Is Nothing Then
                    m_AgencyBookTransfers = New InsCollection(Of Objects.Policy.Agency.AgencyBookTransfer)
                End If
                Return m_AgencyBookTransfers
            End Get
            Set(ByVal value As InsCollection(Of Objects.Policy.Agency.AgencyBookTransfer))
                ' Passes False as the last argument, unlike every scalar setter in this class.
                SetFieldValue(Of InsCollection(Of Objects.Policy.Agency.AgencyBookTransfer))(m_AgencyBookTransfers, value, "AgencyBookTransfers", False)
            End Set
        End Property

#End Region

#Region " Child Handling "

        ''' <summary>
        ''' Cached registry built lazily by Children. NonSerialized keeps it out of binary
        ''' serialization, so after such a read it is Nothing and is rebuilt on the next access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of AgencyBookTransferPlan)
        ''' <summary>
        ''' The DataMember sits on the field rather than the property. Serializing therefore reads
        ''' the field directly and never triggers the lazy creation in the property getter.
        ''' </summary>
        <DataMember(Name:="AgencyBookTransfers", EmitDefaultValue:=False)>
        Protected m_AgencyBookTransfers As InsCollection(Of AgencyBookTransfer)
        Public Overrides ReadOnly Property Children As Children
            Get
                If (Me.m_Children Is Nothing) Then
                    ' Wraps the base class's Children so its entries remain, then registers this
                    ' class's one child collection under the same name the DataMember uses.
                    Me.m_Children = New Children(Of AgencyBookTransferPlan)(MyBase.Children)

                    ' The getter lambda goes through the property, so a registry read on a fresh
                    ' plan creates an empty collection.
                    Me.m_Children.Add(Of InsCollection(Of Objects.Policy.Agency.AgencyBookTransfer))(
                        "AgencyBookTransfers",
                        Function(x) x.AgencyBookTransfers,
                        Sub(x, y) x.AgencyBookTransfers = y)

                End If

                Return Me.m_Children
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Runs just before writing and changes the live object. Anything reading the object during
        ''' serialization sees Nothing in these fields. For example, a description of "  " becomes
        ''' Nothing and is omitted; OnSerializedMethod then sets it to String.Empty, so the spaces
        ''' are not restored.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_ABT_Plan_Dscr) Then
                m_ABT_Plan_Dscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyBookTransferType_Dscr) Then
                m_AgencyBookTransferType_Dscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyName) Then
                m_AgencyName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyProducerName) Then
                m_AgencyProducerName = Nothing
            End If
            ' EffectiveDate follows the same rule through its own IsEmpty and SetToNothing
            ' members.
            If m_EffectiveDate.IsEmpty Then
                m_EffectiveDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Undoes the Nothing values set by OnSerializingMethod once writing has completed. If
        ''' serialization throws first, this method is not called and those fields stay Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ABT_Plan_Dscr Is Nothing Then
                m_ABT_Plan_Dscr = String.Empty
            End If
            If m_AgencyBookTransferType_Dscr Is Nothing Then
                m_AgencyBookTransferType_Dscr = String.Empty
            End If
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If
            If m_AgencyProducerName Is Nothing Then
                m_AgencyProducerName = String.Empty
            End If
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' A payload that omitted these members leaves them Nothing. This method sets the strings
        ''' to String.Empty and the date to its empty state, so readers get the same values as an
        ''' object that was never serialized.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ABT_Plan_Dscr Is Nothing Then
                m_ABT_Plan_Dscr = String.Empty
            End If
            If m_AgencyBookTransferType_Dscr Is Nothing Then
                m_AgencyBookTransferType_Dscr = String.Empty
            End If
            If m_AgencyName Is Nothing Then
                m_AgencyName = String.Empty
            End If
            If m_AgencyProducerName Is Nothing Then
                m_AgencyProducerName = String.Empty
            End If
            If m_EffectiveDate.IsNothing Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

    End Class
End Namespace
