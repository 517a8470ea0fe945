' Holds one claim record as a serializable data contract, with field values kept in protected
' fields and exposed through properties. Most setters hand their write to the inherited
' SetFieldValue along with the property's name. The ClaimControl, ClaimTransaction and
' VehicleOperator objects, and the FeatureCloseReasons collection, are created the first time
' their getters are read, and Children exposes the four child members by name. The three
' serialization callbacks work as a set: blanks become Nothing before writing so they are left
' out, and Nothing becomes empty again after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Namespace Objects.ThirdParty

    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), KnownType(GetType(Policyholders))>
    Partial Public Class ClaimCluePAutoData
        Inherits InsObject


#Region " Private Members "

        ''' <summary>
        ''' With EmitDefaultValue False, an Int32 field holding 0 is left out of the serialized
        ''' output, and a missing member reads back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Int32
        <DataMember(Name:="ClueCoverageId", EmitDefaultValue:=False)> Protected m_ClueCoverageId As Int32
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)> Protected m_AddressId As Int32
        ''' <summary>
        ''' The String.Empty initializer only runs when the object is constructed normally. The
        ''' serialization engines do not run constructors or field initializers, so after a read
        ''' this field would be Nothing if OnDeserializedMethod did not reset it.
        ''' </summary>
        <DataMember(Name:="AmBestNumber", EmitDefaultValue:=False), DataField("am_best_number")> Protected m_AmBestNumber As String = String.Empty
        ''' <summary>
        ''' Unlike most string fields here, this one has no initializer, so a newly constructed
        ''' object returns Nothing from SourceID until it is set or goes through a serialization
        ''' callback.
        ''' </summary>
        <DataMember(Name:="SourceID", EmitDefaultValue:=False), DataField("clue_source")> Protected m_SourceID As String
        ''' <summary>
        ''' The OnSerializing and OnSerialized/OnDeserialized callbacks switch both InsDateTime
        ''' fields between their empty state and their Nothing state through IsEmpty/SetToNothing
        ''' and IsNothing/SetToEmpty.
        ''' </summary>
        <DataMember(Name:="BeginDate", EmitDefaultValue:=False)> Protected m_BeginDate As InsDateTime
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)> Protected m_EndDate As InsDateTime
        <DataMember(Name:="CustomerName", EmitDefaultValue:=False), DataField("company_name")> Protected m_CustomerName As String
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False), DataField("claimant_num")> Protected m_ClaimantNum As Int32
        <DataMember(Name:="ClaimClueDispositionId", EmitDefaultValue:=False), DataField("claimcluedisp_id")> Protected m_ClaimClueDispositionId As Int32
        <DataMember(Name:="ClaimClueFaultId", EmitDefaultValue:=False), DataField("claimcluefault_id")> Protected m_ClaimClueFaultId As Int32
        <DataMember(Name:="ClaimClueOperatorId", EmitDefaultValue:=False)> Protected m_ClaimClueOperatorId As Int32
        ''' <summary>
        ''' Starts at -1 on construction, not 0. EmitDefaultValue True means the value is always
        ''' written, including 0, so a stored status of 0 is sent explicitly instead of being
        ''' dropped.
        ''' </summary>
        <DataMember(Name:="ClaimStatus", EmitDefaultValue:=True), DataField("claimstatus")> Protected m_ClaimStatus As Int32 = -1
        ''' <summary>
        ''' A plain Date that no callback touches. When unset it holds Date.MinValue, which is its
        ''' default and so is omitted from output.
        ''' </summary>
        <DataMember(Name:="ClueDate", EmitDefaultValue:=False), DataField("clue_date")> Protected m_ClueDate As Date
        <DataMember(Name:="ClueCode", EmitDefaultValue:=False), DataField("cluecode")> Protected m_ClueCode As String = String.Empty
        <DataMember(Name:="ClueDisposition", EmitDefaultValue:=False), DataField("cluedisp")> Protected m_ClueDisposition As String = String.Empty
        <DataMember(Name:="CoverageDescription", EmitDefaultValue:=False)> Protected m_CoverageDescription As String = String.Empty
        <DataMember(Name:="CoverageCode", EmitDefaultValue:=False), DataField("coveragecode")> Protected m_CoverageCode As String = String.Empty
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False), DataField("coveragecode_id")> Protected m_CoverageCodeId As Int32
        <DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False), DataField("current_policy")> Protected m_CurrentPolicy As String = String.Empty
        <DataMember(Name:="FeatureStatus", EmitDefaultValue:=False)> Protected m_FeatureStatus As String = String.Empty
        <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False), DataField("claimexposure_id")> Protected m_ClaimExposureId As Int32
        ''' <summary>
        ''' Declared as Integer, which in Visual Basic is the same type as the Int32 the InSubro
        ''' property exposes.
        ''' </summary>
        <DataMember(Name:="InSubro", EmitDefaultValue:=False), DataField("in_subro")> Protected m_InSubro As Integer
        <DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As Int32
        <DataMember(Name:="Relation", EmitDefaultValue:=False)> Protected m_Relation As String = String.Empty
        <DataMember(Name:="RelationshipId", EmitDefaultValue:=False)> Protected m_RelationshipId As Int32
        <DataMember(Name:="SubExposureDescription", EmitDefaultValue:=False), DataField("subexposure_dscr")> Protected m_SubExposureDescription As String = String.Empty
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Int32
        <DataMember(Name:="CCR1Indicator", EmitDefaultValue:=False), DataField("ccr1_yesno_id")> Protected m_CCR1Indicator As Int32
        <DataMember(Name:="CCR2Indicator", EmitDefaultValue:=False), DataField("ccr2_yesno_id")> Protected m_CCR2Indicator As Int32
        ''' <summary>
        ''' A 0 percentage is omitted on write and comes back as 0 on read. The setter places no
        ''' range limit on the value.
        ''' </summary>
        <DataMember(Name:="LiabilityPercentage", EmitDefaultValue:=False), DataField("claimliabilitydecision_percentage")> Protected m_LiabilityPercentage As Decimal
        <DataMember(Name:="ClaimFeatureCloseReasonId", EmitDefaultValue:=False), DataField("claimfeatureclosereason_id")> Protected m_ClaimFeatureCloseReasonId As Int32
        ''' <summary>
        ''' These three child objects stay Nothing until their property getters are read. After a
        ''' getter has run, the field holds an object, and that object will then be serialized.
        ''' </summary>
        <DataMember(Name:="ClaimControl", EmitDefaultValue:=False)> Protected m_ClaimControl As ClaimControl
        <DataMember(Name:="ClaimTransaction", EmitDefaultValue:=False)> Protected m_ClaimTransaction As ClaimTransaction
        <DataMember(Name:="VehicleOperator", EmitDefaultValue:=False)> Protected m_VehicleOperator As VehicleOperator

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Getters return the field directly. Setters pass the field, the new value and the
        ''' property's name to the inherited SetFieldValue instead of assigning to the field
        ''' themselves.
        ''' </summary>
        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlId, value, NameOf(ClaimControlId))
            End Set
        End Property

        Public Property ClueCoverageId() As Int32
            Get
                Return m_ClueCoverageId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClueCoverageId, value, NameOf(ClueCoverageId))
            End Set
        End Property

        Public Property AddressId() As Int32
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AddressId, value, NameOf(AddressId))
            End Set
        End Property

        Public Property AmBestNumber() As String
            Get
                Return m_AmBestNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AmBestNumber, value, NameOf(AmBestNumber))
            End Set
        End Property

        ''' <summary>
        ''' On a new instance this returns Nothing, while AmBestNumber returns String.Empty, because
        ''' only that field has an initializer.
        ''' </summary>
        Public Property SourceID() As String
            Get
                Return m_SourceID
            End Get
            Set(value As String)
                SetFieldValue(m_SourceID, value, NameOf(SourceID))
            End Set
        End Property

        Public Property BeginDate() As InsDateTime
            Get
                Return m_BeginDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Unlike the other scalar setters, BeginDate and EndDate assign to the field
                ' directly without calling SetFieldValue.
                m_BeginDate = value
            End Set
        End Property

        Public Property EndDate() As InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As InsDateTime)
                m_EndDate = value
            End Set
        End Property

        ''' <summary>
        ''' Like SourceID, this can return Nothing on a new instance because the field has no
        ''' initializer.
        ''' </summary>
        Public Property CustomerName() As String
            Get
                Return m_CustomerName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CustomerName, value, NameOf(CustomerName))
            End Set
        End Property

        Public Property ClaimantNum() As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimantNum, value, NameOf(ClaimantNum))
            End Set
        End Property

        Public Property ClaimClueDispositionId() As Int32
            Get
                Return m_ClaimClueDispositionId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimClueDispositionId, value, NameOf(ClaimClueDispositionId))
            End Set
        End Property

        Public Property ClaimClueFaultId() As Int32
            Get
                Return m_ClaimClueFaultId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimClueFaultId, value, NameOf(ClaimClueFaultId))
            End Set

        End Property

        Public Property ClaimClueOperatorId() As Int32
            Get
                Return m_ClaimClueOperatorId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimClueOperatorId, value, NameOf(ClaimClueOperatorId))
            End Set

        End Property

        ''' <summary>
        ''' Returns -1 on a freshly constructed object that has never been assigned.
        ''' </summary>
        Public Property ClaimStatus() As Int32
            Get
                Return m_ClaimStatus
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimStatus, value, NameOf(ClaimStatus))
            End Set
        End Property

        ''' <summary>
        ''' Returns Date.MinValue when nothing has been assigned or read in.
        ''' </summary>
        Public Property ClueDate() As Date
            Get
                Return m_ClueDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue(m_ClueDate, value, NameOf(ClueDate))
            End Set
        End Property

        Public Property ClueCode() As String
            Get
                Return m_ClueCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClueCode, value, NameOf(ClueCode))
            End Set
        End Property

        Public Property ClueDisposition() As String
            Get
                Return m_ClueDisposition
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClueDisposition, value, NameOf(ClueDisposition))
            End Set
        End Property

        Public Property CoverageDescription() As String
            Get
                Return m_CoverageDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CoverageDescription, value, NameOf(CoverageDescription))
            End Set
        End Property

        Public Property CoverageCode() As String
            Get
                Return m_CoverageCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CoverageCode, value, NameOf(CoverageCode))
            End Set
        End Property

        Public Property CoverageCodeId() As Int32
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_CoverageCodeId, value, NameOf(CoverageCodeId))
            End Set
        End Property

        Public Property CurrentPolicy() As String
            Get
                Return m_CurrentPolicy
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CurrentPolicy, value, NameOf(CurrentPolicy))
            End Set
        End Property

        Public Property FeatureStatus() As String
            Get
                Return m_FeatureStatus
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FeatureStatus, value, NameOf(FeatureStatus))
            End Set
        End Property

        Public Property ClaimExposureId() As Int32
            Get
                Return m_ClaimExposureId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimExposureId, value, NameOf(ClaimExposureId))
            End Set
        End Property
        ''' <summary>
        ''' Exposed as Int32 over the Integer field. Both are the same 32-bit type, so no conversion
        ''' takes place.
        ''' </summary>
        Public Property InSubro() As Int32
            Get
                Return m_InSubro
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_InSubro, value, NameOf(InSubro))
            End Set
        End Property

        Public Property NameId() As Int32
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_NameId, value, NameOf(NameId))
            End Set
        End Property
        Public Property Relation() As String
            Get
                Return m_Relation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Relation, value, NameOf(Relation))
            End Set
        End Property

        Public Property RelationshipId() As Int32
            Get
                Return m_RelationshipId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_RelationshipId, value, NameOf(RelationshipId))
            End Set
        End Property

        Public Property SubExposureDescription() As String
            Get
                Return m_SubExposureDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SubExposureDescription, value, NameOf(SubExposureDescription))
            End Set
        End Property

        Public Property VersionId() As Int32
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_VersionId, value, NameOf(VersionId))
            End Set
        End Property

        Public Property CCR1Indicator() As Int32
            Get
                Return m_CCR1Indicator
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_CCR1Indicator, value, NameOf(CCR1Indicator))
            End Set
        End Property


        Public Property CCR2Indicator() As Int32
            Get
                Return m_CCR2Indicator
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_CCR2Indicator, value, NameOf(CCR2Indicator))
            End Set
        End Property

        Public Property LiabilityPercentage() As Decimal
            Get
                Return m_LiabilityPercentage
            End Get
            Set(value As Decimal)
                SetFieldValue(m_LiabilityPercentage, value, NameOf(LiabilityPercentage))
            End Set
        End Property

        Public Property ClaimFeatureCloseReasonId() As Int32
            Get
                Return m_ClaimFeatureCloseReasonId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimFeatureCloseReasonId, value, NameOf(ClaimFeatureCloseReasonId))
            End Set
        End Property
        ''' <summary>
        ''' Declared among the properties but serialized like the fields above under the member name
        ''' FeatureCloseReasons. A null collection is omitted from output.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="FeatureCloseReasons", EmitDefaultValue:=False)>
        Protected m_FeatureCloseReasons As InsCollection(Of FeatureCloseReasons)

        Public Property FeatureCloseReasons As InsCollection(Of FeatureCloseReasons)
            Get
                ' Creating the collection on first read lets callers add items without a null
                ' check. Once it exists, even an empty collection is written on serialize, because
                ' only Nothing counts as the default.
                If (m_FeatureCloseReasons Is Nothing) Then
                    m_FeatureCloseReasons = New InsCollection(Of FeatureCloseReasons)
                End If
                Return m_FeatureCloseReasons
            End Get
            Set(value As InsCollection(Of FeatureCloseReasons))
                SetFieldValue(m_FeatureCloseReasons, value, "ClaimFeatureCloseReasons")
            End Set
        End Property

        Public Property ClaimControl() As ClaimControl
            Get
                ' The placeholder made by simply reading the property gets ResetIsChanged called
                ' on it before it is returned. ClaimTransaction and VehicleOperator below follow
                ' the same pattern.
                If m_ClaimControl Is Nothing Then
                    m_ClaimControl = New ClaimControl
                    m_ClaimControl.ResetIsChanged()
                End If
                Return m_ClaimControl
            End Get
            Set(ByVal value As ClaimControl)
                ' Of the setters, only the three child-object setters pass the trailing False to
                ' SetFieldValue.
                SetFieldValue(m_ClaimControl, value, NameOf(ClaimControl), False)
            End Set
        End Property


        Public Property ClaimTransaction() As ClaimTransaction
            Get
                If m_ClaimTransaction Is Nothing Then
                    m_ClaimTransaction = New ClaimTransaction
                    m_ClaimTransaction.ResetIsChanged()
                End If
                Return m_ClaimTransaction
            End Get
            Set(ByVal value As ClaimTransaction)
                SetFieldValue(m_ClaimTransaction, value, NameOf(ClaimTransaction), False)
            End Set
        End Property

        ''' <summary>
        ''' An auto-implemented property with no DataMember attribute, so the data contract does not
        ''' carry it. Unlike the other children, it is never created on read and can be Nothing.
        ''' </summary>
        Public Property Policyholders As InsCollection(Of Policyholders)

        Public Property VehicleOperator() As VehicleOperator
            Get
                If m_VehicleOperator Is Nothing Then
                    m_VehicleOperator = New VehicleOperator
                    m_VehicleOperator.ResetIsChanged()
                End If
                Return m_VehicleOperator
            End Get
            Set(ByVal value As VehicleOperator)
                SetFieldValue(m_VehicleOperator, value, NameOf(VehicleOperator), False)
            End Set
        End Property

#End Region

#Region " Children "

        ''' <summary>
        ''' Excluded from serialization. After a read the field is Nothing, and the Children getter
        ''' rebuilds it the first time it is used.
        ''' </summary>
        <NonSerialized> Private m_Children As Children(Of ClaimCluePAutoData)

        ''' <summary>
        ''' Builds the child registry once per instance, starting from the base class's Children.
        ''' Each entry pairs a name with a getter and a setter lambda, so code that walks or
        ''' replaces children can do so by name without knowing this type.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of ClaimCluePAutoData)(MyBase.Children)

                    ' The getter lambdas go through the properties, so reading ClaimControl,
                    ' ClaimTransaction or VehicleOperator through this registry creates and resets
                    ' those objects just as direct property access does.
                    m_Children.Add(NameOf(ClaimCluePAutoData.ClaimControl), Function(x) x.ClaimControl, Sub(x, y) x.ClaimControl = y)
                    m_Children.Add(NameOf(ClaimCluePAutoData.ClaimTransaction), Function(x) x.ClaimTransaction, Sub(x, y) x.ClaimTransaction = y)
                    ' This entry's getter can return Nothing, because Policyholders has no lazy
                    ' creation.
                    m_Children.Add(NameOf(ClaimCluePAutoData.Policyholders), Function(x) x.Policyholders, Sub(x, y) x.Policyholders = y)
                    m_Children.Add(NameOf(ClaimCluePAutoData.VehicleOperator), Function(x) x.VehicleOperator, Sub(x, y) x.VehicleOperator = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region



#Region " Serialization Functions "

        ''' <summary>
        ''' Runs before the object is written. Blank or whitespace-only strings are set to Nothing
        ''' so that EmitDefaultValue False drops them from the output. This changes the live object,
        ''' which OnSerializedMethod then repairs.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            ' For example, a ClueCode of "   " becomes Nothing here and is not written. After the
            ' write it is restored only as String.Empty, so the whitespace is lost both in the
            ' output and in the live object.
            If (String.IsNullOrWhiteSpace(m_AmBestNumber)) Then m_AmBestNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_SourceID)) Then m_SourceID = Nothing
            If (String.IsNullOrWhiteSpace(m_CustomerName)) Then m_CustomerName = Nothing
            If (String.IsNullOrWhiteSpace(m_ClueCode)) Then m_ClueCode = Nothing
            If (String.IsNullOrWhiteSpace(m_ClueDisposition)) Then m_ClueDisposition = Nothing
            If (String.IsNullOrWhiteSpace(m_CoverageDescription)) Then m_CoverageDescription = Nothing
            If (String.IsNullOrWhiteSpace(m_CoverageCode)) Then m_CoverageCode = Nothing
            If (String.IsNullOrWhiteSpace(m_CurrentPolicy)) Then m_CurrentPolicy = Nothing
            If (String.IsNullOrWhiteSpace(m_FeatureStatus)) Then m_FeatureStatus = Nothing
            If (String.IsNullOrWhiteSpace(m_Relation)) Then m_Relation = Nothing
            If (String.IsNullOrWhiteSpace(m_SubExposureDescription)) Then m_SubExposureDescription = Nothing
            ' Empty dates are moved to the Nothing state so that they too can be left out of the
            ' output.
            If m_BeginDate.IsEmpty() Then m_BeginDate.SetToNothing()
            If m_EndDate.IsEmpty() Then m_EndDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after the write and puts String.Empty back in every string field left as Nothing.
        ''' Without it, properties on the object just serialized would return Nothing. This includes
        ''' SourceID and CustomerName, which may have started as Nothing.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If (m_AmBestNumber Is Nothing) Then m_AmBestNumber = String.Empty
            If (m_SourceID Is Nothing) Then m_SourceID = String.Empty
            If (m_CustomerName Is Nothing) Then m_CustomerName = String.Empty
            If (m_ClueCode Is Nothing) Then m_ClueCode = String.Empty
            If (m_ClueDisposition Is Nothing) Then m_ClueDisposition = String.Empty
            If (m_CoverageDescription Is Nothing) Then m_CoverageDescription = String.Empty
            If (m_CoverageCode Is Nothing) Then m_CoverageCode = String.Empty
            If (m_CurrentPolicy Is Nothing) Then m_CurrentPolicy = String.Empty
            If (m_FeatureStatus Is Nothing) Then m_FeatureStatus = String.Empty
            If (m_Relation Is Nothing) Then m_Relation = String.Empty
            If (m_SubExposureDescription Is Nothing) Then m_SubExposureDescription = String.Empty
            ' Returns dates set to Nothing by OnSerializingMethod to the empty state the rest of
            ' the code sees.
            If m_BeginDate.IsNothing() Then m_BeginDate.SetToEmpty()
            If m_EndDate.IsNothing() Then m_EndDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after a read. No constructor or field initializer has run and omitted members
        ''' arrive as Nothing, so this gives every string field String.Empty, matching what
        ''' OnSerializedMethod does on the writing side.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If (m_AmBestNumber Is Nothing) Then m_AmBestNumber = String.Empty
            ' After a read, SourceID and CustomerName are String.Empty even though a newly
            ' constructed object holds Nothing in them.
            If (m_SourceID Is Nothing) Then m_SourceID = String.Empty
            If (m_CustomerName Is Nothing) Then m_CustomerName = String.Empty
            If (m_ClueCode Is Nothing) Then m_ClueCode = String.Empty
            If (m_ClueDisposition Is Nothing) Then m_ClueDisposition = String.Empty
            If (m_CoverageDescription Is Nothing) Then m_CoverageDescription = String.Empty
            If (m_CoverageCode Is Nothing) Then m_CoverageCode = String.Empty
            If (m_CurrentPolicy Is Nothing) Then m_CurrentPolicy = String.Empty
            If (m_FeatureStatus Is Nothing) Then m_FeatureStatus = String.Empty
            If (m_Relation Is Nothing) Then m_Relation = String.Empty
            If (m_SubExposureDescription Is Nothing) Then m_SubExposureDescription = String.Empty
            ' A date omitted or sent as Nothing comes back in the empty state instead of the
            ' Nothing state.
            If m_BeginDate.IsNothing() Then m_BeginDate.SetToEmpty()
            If m_EndDate.IsNothing() Then m_EndDate.SetToEmpty()
        End Sub

#End Region
    End Class
End Namespace
