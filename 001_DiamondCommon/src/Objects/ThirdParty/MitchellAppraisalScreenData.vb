' Gathers the appraisal screen data for one claim vehicle: the claim id, vehicle number,
' transmission id, sent date and adjuster name, plus a collection of appraisal detail rows. The
' detail collection is reached both through its own property and through the Children map, which
' adds it by name, with a getter and a setter, on top of the base class's children. The
' serialization callbacks move a blank adjuster name and an empty sent date to their nothing
' states before writing, and restore the empty values after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Ralrolor.RuleEngine.Common

Namespace Objects.ThirdParty
    ''' <summary>
    ''' A class holding information for claim specific vehicle appraisal screen data
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(MitchellAppraisalDetail))>
    Partial Public Class MitchellAppraisalScreenData
        Inherits InsObject

#Region "Field Declarations"
        <DataField("claimcontrol_id", True)> <DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Integer
        <DataField("claimcontrolvehicle_num", True)> <DataMemberAttribute(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> Protected m_ClaimControlVehicleNum As Integer
        <DataField("mitchelltransmission_id", True)> <DataMemberAttribute(Name:="MitchellTransmissionId", EmitDefaultValue:=False)> Protected m_MitchellTransmissionId As IdValue
        <DataField("sent_date", True)> <DataMemberAttribute(Name:="SentDate", EmitDefaultValue:=False)> Protected m_SentDate As InsDateTime
        ''' <summary>
        ''' The member name is fixed by the Name argument, so renaming the field or property leaves
        ''' serialized data unchanged; changing that argument would change it.
        ''' </summary>
        <DataField("adjuster_name", True)> <DataMemberAttribute(Name:="AdusterName", EmitDefaultValue:=False)> Protected m_AdusterName As String = String.Empty
#End Region

#Region "Properties"
        Public Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
            End Set
        End Property

        Public Property MitchellTransmissionId As IdValue
            Get
                ' Creates an empty IdValue on first read, so the getter never returns Nothing even
                ' after input that omitted the member.
                If m_MitchellTransmissionId Is Nothing Then m_MitchellTransmissionId = New IdValue()
                Return m_MitchellTransmissionId
            End Get
            Set(value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_MitchellTransmissionId, value, "MitchellTransmissionId", True)
            End Set
        End Property

        Public Property SentDate As InsDateTime
            Get
                Return m_SentDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        Public Property AdusterName As String
            Get
                Return m_AdusterName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_AdusterName, value, "AdusterName", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the scalar fields, the collection carries no DataField attribute, only a
        ''' data-contract member.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="MitchellAppraisalDetail", EmitDefaultValue:=False)>
        Protected m_MitchellAppraisalDetail As InsCollection(Of MitchellAppraisalDetail)
        Public Property MitchellAppraisalDetail As InsCollection(Of MitchellAppraisalDetail)
            Get
                ' Creates an empty collection on first read, so a screen with no details, or one
                ' deserialized without the member, returns a collection with zero items instead of
                ' Nothing.
                If m_MitchellAppraisalDetail Is Nothing Then m_MitchellAppraisalDetail = New InsCollection(Of MitchellAppraisalDetail)()
                Return m_MitchellAppraisalDetail
            End Get
            Set(value As InsCollection(Of MitchellAppraisalDetail))
                ' Passes False as the last SetFieldValue argument, where every scalar setter in
                ' these classes passes True.
                Me.SetFieldValue(Of InsCollection(Of MitchellAppraisalDetail))(m_MitchellAppraisalDetail, value, "MitchellAppraisalDetail", False)
            End Set
        End Property

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Builds the children map once per instance, starting from the base class's
                ' Children and adding the detail collection through a getter and a setter lambda;
                ' later reads return the cached map.
                If Me.m_Children Is Nothing Then
                    Me.m_Children = New Children(Of MitchellAppraisalScreenData)(MyBase.Children)
                    Me.m_Children.Add("MitchellAppraisalDetail", Function(x) x.MitchellAppraisalDetail, Sub(x, y) x.MitchellAppraisalDetail = y)
                End If
                Return Me.m_Children
            End Get
        End Property
        ''' <summary>
        ''' Marked NonSerialized and not a data member, so it is not written; after deserialization
        ''' it is Nothing and the Children getter rebuilds it on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of MitchellAppraisalScreenData)
#End Region

#Region "Serialization Events"
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A whitespace-only adjuster name such as "  " is written as Nothing and comes back as
            ' an empty string, so the spaces are dropped from the object.
            If String.IsNullOrWhiteSpace(m_AdusterName) Then m_AdusterName = Nothing
            If m_SentDate.IsEmpty Then m_SentDate.SetToNothing()
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_AdusterName Is Nothing Then m_AdusterName = String.Empty
            If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_AdusterName Is Nothing Then m_AdusterName = String.Empty
            ' Deserialization skips field initializers, so a missing name would otherwise stay
            ' Nothing; this line restores the empty-string default.
            If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
        End Sub
#End Region

    End Class
End Namespace
