' Holds one replacement cost estimate row keyed on the policy_id, policyimage_num and
' farmbarnbuilding_num columns of the DataTable attribute, and loaded through the DataSelect
' stored procedure. Every property setter hands its value to the inherited SetFieldValue, and the
' string setters first turn Nothing into an empty string. Address is exposed to the inherited
' child handling through a Children collection built on first use. Three serialization callbacks
' set blank strings and an empty CalculateDate to Nothing while serializing, so
' EmitDefaultValue:=False leaves them out of data contract output, then set them back to empty
' afterwards and after deserializing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.ReplacementCost

    ''' <summary>
    ''' Business object for the BuildingCostEstimate
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "BuildingCostEstimate", "", {"policy_id", "policyimage_num", "farmbarnbuilding_num"}), DataSelect("Connection_Company", "assp_BuildingCostEstimate_Load"), DataFieldMissing("added_date")>
    Public Class BuildingCostEstimate
        Inherits InsTableObject

#Region " Public Properties"
        ''' <summary>
        ''' Policy id
        ''' </summary>
        <DataField("policy_id"), DataMember(EmitDefaultValue:=False, Name:="PolicyId")>
        Protected m_PolicyId As Integer
        ''' <summary>
        ''' m_PolicyId is the only Protected backing field here, so a derived class can assign it
        ''' directly without going through SetFieldValue; every other field is Private. With
        ''' PolicyImageNum and FarmBarnBuildingNum it makes up the key column list in the class's
        ''' DataTable attribute, so all three are needed to identify a row.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' Policy image num
        ''' </summary>
        <DataField("policyimage_num"), DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Third key column. Like the other Integer members, a value of 0 equals the default, so
        ''' EmitDefaultValue:=False leaves it out of data contract output and the reader gets 0 back
        ''' anyway.
        ''' </summary>
        <DataField("farmbarnbuilding_num"), DataMember(EmitDefaultValue:=False, Name:="FarmBarnBuildingNum")>
        Private m_FarmBarnBuildingNum As Integer
        Public Property FarmBarnBuildingNum() As Integer
            Get
                Return m_FarmBarnBuildingNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_FarmBarnBuildingNum, value, "FarmBarnBuildingNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Cost Estimate Record Id
        ''' </summary>
        <DataField("costestimaterecord_id"), DataMember(EmitDefaultValue:=False, Name:="CostEstimateRecordId")>
        Private m_CostEstimateRecordId As Integer
        Public Property CostEstimateRecordId() As Integer
            Get
                Return m_CostEstimateRecordId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CostEstimateRecordId, value, "CostEstimateRecordId", True)
            End Set
        End Property

        <DataField("costestimateversion_id"), DataMember(EmitDefaultValue:=False, Name:="CostEstimateVersionId")>
        Private m_CostEstimateVersionId As Integer
        Public Property CostEstimateVersionId() As Integer
            Get
                Return m_CostEstimateVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CostEstimateVersionId, value, "CostEstimateVersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Mapped to the costestimateamount column; the setter forwards any value, including 0 or a
        ''' negative amount, to SetFieldValue with no range check of its own.
        ''' </summary>
        <DataField("costestimateamount"), DataMember(EmitDefaultValue:=False, Name:="CostEstimateAmount")>
        Private m_CostEstimateAmount As Decimal
        Public Property CostEstimateAmount() As Decimal
            Get
                Return m_CostEstimateAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_CostEstimateAmount, value, "CostEstimateAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Has a DataMember but no DataField, unlike CostEstimateAmount; the same holds for
        ''' ImportedGoodEstimate, Address, AgencyCode, PolicyNumber, YearBuilt, SquareFeet, Width,
        ''' Length and State, so these travel with the serialized object but are given no column
        ''' name by a DataField attribute.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CurrentCoverageAmount")>
        Private m_CurrentCoverageAmount As Decimal
        Public Property CurrentCoverageAmount() As Decimal
            Get
                Return m_CurrentCoverageAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_CurrentCoverageAmount, value, "CurrentCoverageAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' When the cost estimate was calculated
        ''' </summary>
        <DataField("calculate_date"), DataMember(EmitDefaultValue:=False, Name:="CalculateDate")>
        Private m_CalculateDate As InsDateTime
        ''' <summary>
        ''' The serialization callbacks never assign this field; they call its SetToNothing and
        ''' SetToEmpty methods, so its empty and Nothing states are switched by the InsDateTime
        ''' value itself rather than by replacing it.
        ''' </summary>
        Public Property CalculateDate() As InsDateTime
            Get
                Return m_CalculateDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_CalculateDate, value, "CalculateDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Flag to state that we attempted to look at current book values
        ''' </summary>
        <DataField("attempted_verify"), DataMember(EmitDefaultValue:=False, Name:="AttemptedVerify")>
        Private m_AttemptedVerify As Boolean
        ''' <summary>
        ''' Boolean members with EmitDefaultValue:=False are written only when True; a False flag is
        ''' absent from data contract output and reads back as False.
        ''' </summary>
        Public Property AttemptedVerify() As Boolean
            Get
                Return m_AttemptedVerify
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AttemptedVerify, value, "AttemptedVerify", True)
            End Set
        End Property

        ''' <summary>
        ''' Flag to state that we found the book values
        ''' </summary>
        <DataField("verified"), DataMember(EmitDefaultValue:=False, Name:="Verified")>
        Private m_Verified As Boolean
        Public Property Verified() As Boolean
            Get
                Return m_Verified
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Verified, value, "Verified", True)
            End Set
        End Property

        ''' <summary>
        ''' A flag that tells us we are aware that this cost estimate was created for a previous policy number
        ''' </summary>
        <DataField("updatedpolicynumber"), DataMember(EmitDefaultValue:=False, Name:="UpdatedPolicyNumber")>
        Private m_UpdatedPolicyNumber As Boolean
        Public Property UpdatedPolicyNumber() As Boolean
            Get
                Return m_UpdatedPolicyNumber
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UpdatedPolicyNumber, value, "UpdatedPolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' This is a flag that tells us that we should have already imported this estimate
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ImportedGoodEstimate")>
        Private m_ImportedGoodEstimate As Boolean
        Public Property ImportedGoodEstimate() As Boolean
            Get
                Return m_ImportedGoodEstimate
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ImportedGoodEstimate, value, "ImportedGoodEstimate", True)
            End Set
        End Property

        ''' <summary>
        ''' Address
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Address")>
        Private m_Address As Address
        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(ByVal value As Address)
                ' The only setter in the class that passes False as the last SetFieldValue
                ' argument; every other setter passes True. The same Address is also reachable
                ' through the "Address" entry that Children adds.
                SetFieldValue(m_Address, value, "Address", False)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="AgencyCode")>
        Private m_AgencyCode As String
        Public Property AgencyCode() As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal value As String)
                ' Nothing becomes "" before SetFieldValue, so assigning AgencyCode = Nothing
                ' stores an empty string; the PolicyNumber, State, ValuationKey, SourceRemarks and
                ' ReferenceNumber setters coalesce the same way.
                value = If(value, "")
                SetFieldValue(m_AgencyCode, value, "AgencyCode", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="PolicyNumber")>
        Private m_PolicyNumber As String
        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                value = If(value, "")
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' YearBuilt, SquareFeet, Width and Length are not checked against each other; for example
        ''' SquareFeet 1000 with Width 20 and Length 40 is accepted, since each setter forwards its
        ''' own value to SetFieldValue independently.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="YearBuilt")>
        Private m_YearBuilt As Integer
        Public Property YearBuilt() As Integer
            Get
                Return m_YearBuilt
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_YearBuilt, value, "YearBuilt", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="SquareFeet")>
        Private m_SquareFeet As Integer
        Public Property SquareFeet() As Integer
            Get
                Return m_SquareFeet
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SquareFeet, value, "SquareFeet", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="Width")>
        Private m_Width As Integer
        Public Property Width() As Integer
            Get
                Return m_Width
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Width, value, "Width", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="Length")>
        Private m_Length As Integer
        Public Property Length() As Integer
            Get
                Return m_Length
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Length, value, "Length", True)
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="State")>
        Private m_State As String
        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                value = If(value, "")
                SetFieldValue(m_State, value, "State", True)
            End Set
        End Property

        <DataField("valuation_key"), DataMember(EmitDefaultValue:=False, Name:="ValuationKey")>
        Private m_ValuationKey As String
        Public Property ValuationKey() As String
            Get
                Return m_ValuationKey
            End Get
            Set(ByVal value As String)
                value = If(value, "")
                SetFieldValue(m_ValuationKey, value, "ValuationKey", True)
            End Set
        End Property

        ''' <summary>
        ''' Uses the same DataField and DataMember names, locationcostestimatorsourcetype_id and
        ''' LocationCostEstimatorSourceTypeId, as the matching member of LocationCostEstimate.
        ''' </summary>
        <DataField("locationcostestimatorsourcetype_id"), DataMember(EmitDefaultValue:=False, Name:="LocationCostEstimatorSourceTypeId")>
        Private m_LocationCostEstimatorSourceTypeId As Integer
        Public Property LocationCostEstimatorSourceTypeId() As Integer
            Get
                Return m_LocationCostEstimatorSourceTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LocationCostEstimatorSourceTypeId, value, "LocationCostEstimatorSourceTypeId", True)
            End Set
        End Property

        <DataField("source_remarks"), DataMember(EmitDefaultValue:=False, Name:="SourceRemarks")>
        Private m_SourceRemarks As String
        Public Property SourceRemarks() As String
            Get
                Return m_SourceRemarks
            End Get
            Set(value As String)
                value = If(value, "")
                SetFieldValue(m_SourceRemarks, value, "SourceRemarks", True)
            End Set
        End Property


        ''' <summary>
        ''' The attributes sit on the field while the summary sits on the property; like the other
        ''' strings it is coalesced to "" in the setter and set to Nothing when blank during
        ''' serialization.
        ''' </summary>
        <DataField("reference_number"), DataMember(EmitDefaultValue:=False, Name:="ReferenceNumber")>
        Private m_ReferenceNumber As String

        ''' <summary>
        ''' ICF,CV, or HOM number
        ''' </summary>
        Public Property ReferenceNumber() As String
            Get
                Return m_ReferenceNumber
            End Get
            Set(value As String)
                value = If(value, "")
                SetFieldValue(m_ReferenceNumber, value, "ReferenceNumber", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Built once on first read and cached in m_Children: it wraps the inherited Children and
        ''' adds an "Address" entry whose getter and setter lambdas take the estimate as a
        ''' parameter, so they read and write Address on whichever instance they are given. Later
        ''' reads return the same cached collection.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of BuildingCostEstimate)(MyBase.Children)
                    ' Add Address
                    m_Children.Add("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                End If

                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' NonSerialized and without a DataMember, so neither binary nor data contract
        ''' serialization writes it; after deserialization the field is Nothing and the Children
        ''' getter builds a fresh collection on next access.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of BuildingCostEstimate)

        ''' <summary>
        ''' Runs just before the object is written. Each string that is Nothing, empty or whitespace
        ''' becomes Nothing so it is omitted from data contract output. Until OnSerializedMethod
        ''' runs, these fields hold Nothing on the live object, so reading them mid-serialization
        ''' can return Nothing even though the setters never store it.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' One independent check per field, so their order has no effect; a new string member
            ' needs a matching block here and in both callbacks below to keep the same round trip.
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then
                m_AgencyCode = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_ValuationKey) Then
                m_ValuationKey = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_SourceRemarks) Then
                m_SourceRemarks = Nothing
            End If

            ' If the value was set below the sql DATETIME MIN value, set the value to Nothing
            If m_CalculateDate.IsEmpty() Then
                m_CalculateDate.SetToNothing()
            End If

            If String.IsNullOrWhiteSpace(m_ReferenceNumber) Then
                m_ReferenceNumber = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs after writing and puts the sending object back into its in-memory form, turning
        ''' each Nothing string into String.Empty and a Nothing CalculateDate into its empty state.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Only emptiness is restored: an AgencyCode of "   " was set to Nothing before writing
            ' and becomes "" here, so whitespace-only text is not kept after the object has been
            ' serialized.
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If

            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_State Is Nothing Then
                m_State = String.Empty
            End If

            If m_ValuationKey Is Nothing Then
                m_ValuationKey = String.Empty
            End If

            If m_SourceRemarks Is Nothing Then
                m_SourceRemarks = String.Empty
            End If

            ' Reset the value as it would have been on the client
            If m_CalculateDate.IsNothing() Then
                m_CalculateDate.SetToEmpty()
            End If

            If m_ReferenceNumber Is Nothing Then
                m_ReferenceNumber = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Runs on the receiving side after reading. Members that were omitted because they were
        ''' Nothing arrive as Nothing, so each string is set to String.Empty and a Nothing
        ''' CalculateDate to its empty state, matching what the setters would have produced.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Also covers input that never had the member: if AgencyCode is absent from the data
            ' entirely, the field is Nothing after reading and becomes String.Empty here.
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If

            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = String.Empty
            End If

            If m_State Is Nothing Then
                m_State = String.Empty
            End If

            If m_ValuationKey Is Nothing Then
                m_ValuationKey = String.Empty
            End If

            If m_SourceRemarks Is Nothing Then
                m_SourceRemarks = String.Empty
            End If

            ' Reset the value as it would have been on the client
            If m_CalculateDate.IsNothing() Then
                m_CalculateDate.SetToEmpty()
            End If

            If m_ReferenceNumber Is Nothing Then
                m_ReferenceNumber = String.Empty
            End If

        End Sub


    End Class

End Namespace
