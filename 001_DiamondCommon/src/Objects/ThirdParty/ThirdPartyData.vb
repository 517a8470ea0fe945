Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace Objects.ThirdParty

    <Serializable,
    KnownType(GetType(ChoicePointTransmission)),
    KnownType(GetType(LossHistory)),
    KnownType(GetType(SAQImportedDriver)),
    KnownType(GetType(SAQImportedVehicle)),
    KnownType(GetType(SAQImportedPolicy)),
    KnownType(GetType(RCPOSScore)),
    KnownType(GetType(RCPOSScoreSection)),
    KnownType(GetType(CarfaxTransmission)),
    KnownType(GetType(TransUnionTransmissionRVPImportedDriver)),
    KnownType(GetType(PitneyBowes.AddressVerificationTransmission)),
    KnownType(GetType(PropertyRiskInfoTransmission)),
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class ThirdPartyData
        Inherits InsPolicyObject
        ''' <summary>
        ''' Reads the backing fields rather than the properties, so the check never creates the
        ''' defaults the getters would build. Returns True only when every field checked below is
        ''' Nothing, an empty collection, or an object whose own IsEmpty holds. Only the fields
        ''' named below are considered.
        ''' </summary>
        Public Function IsEmpty() As Boolean
            ' Each test returns False at the first field that holds data, so the order of the
            ' tests only changes where the scan stops, never the Boolean that comes back.
            If m_Request IsNot Nothing AndAlso Not m_Request.IsEmpty Then Return False
            ' A collection that exists but has Count 0 passes this test. Example: reading
            ' AccidentViolations creates an empty list, so m_AccidentViolations is no longer
            ' Nothing, yet this line still lets the scan continue.
            If m_AccidentViolations IsNot Nothing AndAlso m_AccidentViolations.Count > 0 Then Return False
            If m_LossHistory IsNot Nothing AndAlso m_LossHistory.Count > 0 Then Return False
            If m_ChoicePointTransmissions IsNot Nothing AndAlso m_ChoicePointTransmissions.Count > 0 Then Return False
            ' Count alone decides here, so one CreditScore added by any path, the CreditScore
            ' getter's placeholder included, is enough to return False. The content of that score
            ' is never inspected.
            If m_CreditScores IsNot Nothing AndAlso m_CreditScores.Count > 0 Then Return False
            If m_SAQImportedDrivers IsNot Nothing AndAlso m_SAQImportedDrivers.Count > 0 Then Return False
            If m_SAQImportedVehicles IsNot Nothing AndAlso m_SAQImportedVehicles.Count > 0 Then Return False
            If m_SAQImportedPolicy IsNot Nothing AndAlso Not m_SAQImportedPolicy.IsEmpty Then Return False
            If m_DHITransmissions IsNot Nothing AndAlso m_DHITransmissions.Count > 0 Then Return False
            If m_TransUnionTransmissions IsNot Nothing AndAlso m_TransUnionTransmissions.Count > 0 Then Return False
            ' A score counts as present when RCPOSScoreNum.Id is zero or more. An Id of 0
            ' therefore means present, and only a negative Id reads as absent.
            If m_RCPOSScore IsNot Nothing AndAlso m_RCPOSScore.RCPOSScoreNum.Id >= 0 Then Return False
            ' This list is tested apart from the RCPOSScore object above, so either one alone can
            ' make the result False.
            If m_RCPOSScoreSection IsNot Nothing AndAlso m_RCPOSScoreSection.Count > 0 Then Return False
            If m_AutoInfoTransmissions IsNot Nothing AndAlso m_AutoInfoTransmissions.Count > 0 Then Return False
            If m_ISOTransmissions IsNot Nothing AndAlso m_ISOTransmissions.Count > 0 Then Return False
            Return True
        End Function

        ''' <summary>
        ''' With EmitDefaultValue False, a value of 0 is left out of the serialized form and reads
        ''' back as 0, so 0 and absent cannot be told apart. Request, SAQImportedPolicy and
        ''' RCPOSScore are likewise omitted when Nothing, and their getters recreate defaults after
        ''' deserialization.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        ''' <summary>
        ''' Returns the stored Integer with no lazy default, so a VersionId that was never set reads
        ''' 0.
        ''' </summary>
        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                ' Every setter but CreditScore's goes through SetFieldValue with the field, the
                ' incoming value and a name string that matches the property and its DataMember
                ' name. The last argument is True for the three Integer properties and for
                ' TransUnionTransmissionRVPImportedDrivers, and False for the other object-typed
                ' ones.
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer
        ''' <summary>
        ''' Follows the same shape as VersionId, so after a round trip a CompanyId of 0 and a
        ''' CompanyId that was never set look the same.
        ''' </summary>
        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer
        ''' <summary>
        ''' Like CompanyId, a value of 0 here is not written when the object is serialized.
        ''' </summary>
        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter replaces Nothing with a new Request, so once Request has been read, a Request
        ''' element is written even if it holds nothing. It is left out only when Request was never
        ''' read or assigned.
        ''' </summary>
        <DataMember(Name:="Request", EmitDefaultValue:=False)>
        Private m_Request As Request
        Public Property Request As Request
            Get
                ' A default Request is made on first read and its change flag is cleared, so
                ' reading alone does not show up as a change. IsEmpty still treats it as empty
                ' while Request.IsEmpty holds.
                If m_Request Is Nothing Then
                    ' Built only when the field is Nothing, so a Request that was assigned earlier
                    ' or filled by deserialization comes back as it is.
                    m_Request = New Request()
                    m_Request.ResetIsChanged()
                End If
                Return m_Request
            End Get
            Set(ByVal value As Request)
                ' Assigning Nothing is accepted. The next read builds a fresh default, so the
                ' property never returns Nothing, but that new instance is not the one a caller
                ' may have kept from before.
                SetFieldValue(m_Request, value, "Request", False)
            End Set
        End Property

        ''' <summary>
        ''' The field is Protected, so subclasses can reach it directly. Doing so skips the lazy
        ''' creation in the getter, and they can see Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AccidentViolations", EmitDefaultValue:=False)>
        Protected m_AccidentViolations As InsCollection(Of AccidentViolation)
        ''' <summary>
        ''' Shadows hides any base member with the same name. Code that holds this object typed as
        ''' InsPolicyObject reaches the base member, not this one. The same applies to every Shadows
        ''' property in this class.
        ''' </summary>
        Public Shadows Property AccidentViolations As InsCollection(Of AccidentViolation)
            Get
                ' Every collection getter follows this pattern. It never returns Nothing and
                ' creates an empty InsCollection on first read, so callers can add items without a
                ' null check.
                If m_AccidentViolations Is Nothing Then
                    m_AccidentViolations = New InsCollection(Of AccidentViolation)
                End If
                Return m_AccidentViolations
            End Get
            Set(ByVal value As InsCollection(Of AccidentViolation))
                ' Assigning a new collection swaps the reference. A list that a caller got from
                ' the getter earlier is no longer the one this object holds, counts in IsEmpty or
                ' serializes.
                SetFieldValue(m_AccidentViolations, value, "AccidentViolations", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="LossHistory", EmitDefaultValue:=False)>
        Protected m_LossHistory As InsCollection(Of LossHistory)

        Public Shadows Property LossHistory As InsCollection(Of LossHistory)
            Get
                If m_LossHistory Is Nothing Then
                    m_LossHistory = New InsCollection(Of LossHistory)
                End If
                Return m_LossHistory
            End Get
            Set(ByVal value As InsCollection(Of LossHistory))
                SetFieldValue(m_LossHistory, value, "LossHistory", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="ChoicePointTransmissions", EmitDefaultValue:=False)>
        Protected m_ChoicePointTransmissions As InsCollection(Of ChoicePointTransmission)

        Public Shadows Property ChoicePointTransmissions As InsCollection(Of ChoicePointTransmission)
            Get
                If m_ChoicePointTransmissions Is Nothing Then
                    m_ChoicePointTransmissions = New InsCollection(Of ChoicePointTransmission)
                End If
                Return m_ChoicePointTransmissions
            End Get
            Set(ByVal value As InsCollection(Of ChoicePointTransmission))
                SetFieldValue(m_ChoicePointTransmissions, value, "ChoicePointTransmissions", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="CreditScores", EmitDefaultValue:=False)>
        Protected m_CreditScores As InsCollection(Of CreditScore)

        Public Shadows Property CreditScores As InsCollection(Of CreditScore)
            Get
                If m_CreditScores Is Nothing Then
                    m_CreditScores = New InsCollection(Of CreditScore)
                End If
                Return m_CreditScores
            End Get
            Set(ByVal value As InsCollection(Of CreditScore))
                SetFieldValue(m_CreditScores, value, "CreditScores", False)
            End Set
        End Property

        ''' <summary>
        ''' Treats CreditScores as holding one main score at index 0. When the list is empty, the
        ''' getter adds a placeholder and clears its change flag, so merely reading does not mark
        ''' the new score as changed.
        ''' </summary>
        Public Property CreditScore As CreditScore
            Get
                ' Count is never negative, so this branch runs exactly when the list is empty.
                ' Example: on an empty list, the first read adds one score, Count becomes 1 and
                ' that score is returned. A second read finds Count 1 and returns the same
                ' instance without adding.
                If CreditScores.Count <= 0 Then
                    CreditScores.Add(New CreditScore)
                    ' First returns the element just added, because the list held nothing before
                    ' the Add. The flag that is cleared belongs to that new element.
                    CreditScores.First.ResetIsChanged()
                End If

                ' Always index 0. With two or more scores, the others can be reached only through
                ' CreditScores.
                Return CreditScores(0)
            End Get
            Set(value As CreditScore)
                ' The add makes index 0 exist before it is overwritten. With an empty list,
                ' setting a value leaves Count at 1 holding that value. With three scores, only
                ' the first is replaced and Count stays at 3.
                If CreditScores.Count <= 0 Then CreditScores.Add(New CreditScore)
                ' The value is written straight into the list, not through SetFieldValue. Nothing
                ' is stored as given: Count stays 1, and later reads return Nothing rather than a
                ' new placeholder, because the Count test no longer fires.
                CreditScores(0) = value
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="SAQImportedDrivers", EmitDefaultValue:=False)>
        Protected m_SAQImportedDrivers As InsCollection(Of SAQImportedDriver)

        Public Shadows Property SAQImportedDrivers As InsCollection(Of SAQImportedDriver)
            Get
                If m_SAQImportedDrivers Is Nothing Then
                    m_SAQImportedDrivers = New InsCollection(Of SAQImportedDriver)
                End If
                Return m_SAQImportedDrivers
            End Get
            Set(ByVal value As InsCollection(Of SAQImportedDriver))
                SetFieldValue(m_SAQImportedDrivers, value, "SAQImportedDrivers", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="SAQImportedVehicles", EmitDefaultValue:=False)>
        Protected m_SAQImportedVehicles As InsCollection(Of SAQImportedVehicle)

        Public Shadows Property SAQImportedVehicles As InsCollection(Of SAQImportedVehicle)
            Get
                If m_SAQImportedVehicles Is Nothing Then
                    m_SAQImportedVehicles = New InsCollection(Of SAQImportedVehicle)
                End If
                Return m_SAQImportedVehicles
            End Get
            Set(ByVal value As InsCollection(Of SAQImportedVehicle))
                SetFieldValue(m_SAQImportedVehicles, value, "SAQImportedVehicles", False)
            End Set
        End Property

        ''' <summary>
        ''' As with Request, a default built by the getter is not Nothing, so it is written on
        ''' serialization even when it holds no data.
        ''' </summary>
        <DataMember(Name:="SAQImportedPolicy", EmitDefaultValue:=False)>
        Private m_SAQImportedPolicy As SAQImportedPolicy
        Public Shadows Property SAQImportedPolicy As SAQImportedPolicy
            Get
                ' As with Request, the default policy is created with its change flag cleared.
                ' IsEmpty ignores it until its own IsEmpty turns False.
                If m_SAQImportedPolicy Is Nothing Then
                    m_SAQImportedPolicy = New SAQImportedPolicy()
                    m_SAQImportedPolicy.ResetIsChanged()
                End If
                Return m_SAQImportedPolicy
            End Get
            Set(ByVal value As SAQImportedPolicy)
                ' Setting Nothing clears the field. The getter then creates a new default with its
                ' flag cleared on the next read.
                SetFieldValue(m_SAQImportedPolicy, value, "SAQImportedPolicy", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="DHITransmissions", EmitDefaultValue:=False)>
        Protected m_DHITransmissions As InsCollection(Of DHITransmission)

        Public Shadows Property DHITransmissions As InsCollection(Of DHITransmission)
            Get
                If m_DHITransmissions Is Nothing Then
                    m_DHITransmissions = New InsCollection(Of DHITransmission)
                End If
                Return m_DHITransmissions
            End Get
            Set(ByVal value As InsCollection(Of DHITransmission))
                SetFieldValue(m_DHITransmissions, value, "DHITransmissions", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="SambaSafetyTransmissions", EmitDefaultValue:=False)>
        Protected m_SambaSafetyTransmissions As InsCollection(Of SambaSafetyTransmission)

        Public Shadows Property SambaSafetyTransmissions As InsCollection(Of SambaSafetyTransmission)
            Get
                If m_SambaSafetyTransmissions Is Nothing Then
                    m_SambaSafetyTransmissions = New InsCollection(Of SambaSafetyTransmission)
                End If
                Return m_SambaSafetyTransmissions
            End Get
            Set(ByVal value As InsCollection(Of SambaSafetyTransmission))
                SetFieldValue(m_SambaSafetyTransmissions, value, "SambaSafetyTransmissions", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="TransUnionTransmissions", EmitDefaultValue:=False)>
        Protected m_TransUnionTransmissions As InsCollection(Of TransUnionTransmission)

        Public Shadows Property TransUnionTransmissions As InsCollection(Of TransUnionTransmission)
            Get
                If m_TransUnionTransmissions Is Nothing Then
                    m_TransUnionTransmissions = New InsCollection(Of TransUnionTransmission)
                End If
                Return m_TransUnionTransmissions
            End Get
            Set(ByVal value As InsCollection(Of TransUnionTransmission))
                SetFieldValue(m_TransUnionTransmissions, value, "TransUnionTransmissions", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="AddressVerificationTransmissions", EmitDefaultValue:=False)>
        Protected m_AddressVerificationTransmissions As InsCollection(Of PitneyBowes.AddressVerificationTransmission)

        ''' <summary>
        ''' The element type is qualified with the PitneyBowes namespace and is the same type listed
        ''' as a KnownType on the class.
        ''' </summary>
        Public Shadows Property AddressVerificationTransmissions As InsCollection(Of PitneyBowes.AddressVerificationTransmission)
            Get
                If m_AddressVerificationTransmissions Is Nothing Then
                    m_AddressVerificationTransmissions = New InsCollection(Of PitneyBowes.AddressVerificationTransmission)
                End If
                Return m_AddressVerificationTransmissions
            End Get
            Set(ByVal value As InsCollection(Of PitneyBowes.AddressVerificationTransmission))
                SetFieldValue(m_AddressVerificationTransmissions, value, "AddressVerificationTransmissions", False)
            End Set
        End Property

        <DataMember(Name:="RCPOSScore", EmitDefaultValue:=False)>
        Private m_RCPOSScore As RCPOSScore
        Public Shadows Property RCPOSScore As RCPOSScore
            Get
                If m_RCPOSScore Is Nothing Then
                    ' The default built here is not Nothing. From then on, IsEmpty's score test
                    ' depends only on this object's RCPOSScoreNum.Id, following the rule noted in
                    ' IsEmpty.
                    m_RCPOSScore = New RCPOSScore()
                End If
                Return m_RCPOSScore
            End Get
            Set(ByVal value As RCPOSScore)
                SetFieldValue(m_RCPOSScore, value, "RCPOSScore", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="RCPOSScoreSection", EmitDefaultValue:=False)>
        Protected m_RCPOSScoreSection As InsCollection(Of RCPOSScoreSection)

        Public Shadows Property RCPOSScoreSection As InsCollection(Of RCPOSScoreSection)
            Get
                If m_RCPOSScoreSection Is Nothing Then
                    m_RCPOSScoreSection = New InsCollection(Of RCPOSScoreSection)
                End If
                Return m_RCPOSScoreSection
            End Get
            Set(ByVal value As InsCollection(Of RCPOSScoreSection))
                SetFieldValue(m_RCPOSScoreSection, value, "RCPOSScoreSection", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="CarfaxTransmissions", EmitDefaultValue:=False)>
        Protected m_CarfaxTransmissions As InsCollection(Of CarfaxTransmission)

        Public Shadows Property CarfaxTransmissions As InsCollection(Of CarfaxTransmission)
            Get
                If m_CarfaxTransmissions Is Nothing Then
                    m_CarfaxTransmissions = New InsCollection(Of CarfaxTransmission)
                End If
                Return m_CarfaxTransmissions
            End Get
            Set(ByVal value As InsCollection(Of CarfaxTransmission))
                SetFieldValue(m_CarfaxTransmissions, value, "CarfaxTransmissions", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="TransUnionTransmissionRVPImportedDrivers", EmitDefaultValue:=False)>
        Protected m_TransUnionTransmissionRVPImportedDrivers As InsCollection(Of TransUnionTransmissionRVPImportedDriver)

        ''' <summary>
        ''' The element type of this collection is one of the types listed as a KnownType on the
        ''' class.
        ''' </summary>
        Public Shadows Property TransUnionTransmissionRVPImportedDrivers As InsCollection(Of TransUnionTransmissionRVPImportedDriver)
            Get
                If m_TransUnionTransmissionRVPImportedDrivers Is Nothing Then
                    m_TransUnionTransmissionRVPImportedDrivers = New InsCollection(Of TransUnionTransmissionRVPImportedDriver)
                End If
                Return m_TransUnionTransmissionRVPImportedDrivers
            End Get
            Set(value As InsCollection(Of TransUnionTransmissionRVPImportedDriver))
                ' Passes True as the last argument, as the Integer setters do, while the other
                ' collection setters pass False.
                Me.SetFieldValue(Me.m_TransUnionTransmissionRVPImportedDrivers, value, "TransUnionTransmissionRVPImportedDrivers", True)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="PropertyRiskInfoTransmissions", EmitDefaultValue:=False)>
        Protected m_PropertyRiskInfoTransmissions As InsCollection(Of PropertyRiskInfoTransmission)

        Public Shadows Property PropertyRiskInfoTransmissions As InsCollection(Of PropertyRiskInfoTransmission)
            Get
                If m_PropertyRiskInfoTransmissions Is Nothing Then
                    m_PropertyRiskInfoTransmissions = New InsCollection(Of PropertyRiskInfoTransmission)
                End If
                Return m_PropertyRiskInfoTransmissions
            End Get
            Set(ByVal value As InsCollection(Of PropertyRiskInfoTransmission))
                SetFieldValue(m_PropertyRiskInfoTransmissions, value, "PropertyRiskInfoTransmissions", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="AutoInfoTransmissions", EmitDefaultValue:=False)>
        Protected m_AutoInfoTransmissions As InsCollection(Of AutoInfoTransmission)

        Public Shadows Property AutoInfoTransmissions As InsCollection(Of AutoInfoTransmission)
            Get
                If m_AutoInfoTransmissions Is Nothing Then
                    m_AutoInfoTransmissions = New InsCollection(Of AutoInfoTransmission)
                End If
                Return m_AutoInfoTransmissions
            End Get
            Set(ByVal value As InsCollection(Of AutoInfoTransmission))
                SetFieldValue(m_AutoInfoTransmissions, value, "AutoInfoTransmissions", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="ISOTransmissions", EmitDefaultValue:=False)>
        Protected m_ISOTransmissions As InsCollection(Of ISOTransmission)

        Public Shadows Property ISOTransmissions As InsCollection(Of ISOTransmission)
            Get
                If m_ISOTransmissions Is Nothing Then
                    m_ISOTransmissions = New InsCollection(Of ISOTransmission)
                End If
                Return m_ISOTransmissions
            End Get
            Set(ByVal value As InsCollection(Of ISOTransmission))
                SetFieldValue(m_ISOTransmissions, value, "ISOTransmissions", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="AutoDiscoveryTransmissions", EmitDefaultValue:=False)>
        Protected m_AutoDiscoveryTransmissions As InsCollection(Of AutoDiscoveryTransmission)

        Public Shadows Property AutoDiscoveryTransmissions As InsCollection(Of AutoDiscoveryTransmission)
            Get
                If m_AutoDiscoveryTransmissions Is Nothing Then
                    m_AutoDiscoveryTransmissions = New InsCollection(Of AutoDiscoveryTransmission)
                End If
                Return m_AutoDiscoveryTransmissions
            End Get
            Set(ByVal value As InsCollection(Of AutoDiscoveryTransmission))
                SetFieldValue(m_AutoDiscoveryTransmissions, value, "AutoDiscoveryTransmissions", False)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized keeps this cache out of field-based Serializable output. Under the data
        ''' contract it is also left out, because it carries no DataMember attribute.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of ThirdPartyData)
        ''' <summary>
        ''' Built once and cached. The field is NonSerialized, so a deserialized copy starts without
        ''' it and rebuilds it on first read. Base entries come from MyBase.Children, and each entry
        ''' here pairs a name with a getter and a setter on this object. Every getter registered
        ''' here creates a default when its field is Nothing, so walking these entries fills in
        ''' empty objects and collections.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Entries are registered only on this first read. A member that is not listed
                ' below cannot be reached by name through this object's Children.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ThirdPartyData)(MyBase.Children)
                    ' Each lambda takes its target as x instead of capturing Me, so the same
                    ' entries read and write whichever ThirdPartyData instance the caller passes
                    ' in. Each setter assigns through the property, so it runs that property's
                    ' setter logic.
                    m_Children.Add("Request", Function(x) x.Request, Sub(x, y) x.Request = y)
                    m_Children.Add("AccidentViolations", Function(x) x.AccidentViolations, Sub(x, y) x.AccidentViolations = y)
                    m_Children.Add("LossHistory", Function(x) x.LossHistory, Sub(x, y) x.LossHistory = y)
                    m_Children.Add("ChoicePointTransmissions", Function(x) x.ChoicePointTransmissions, Sub(x, y) x.ChoicePointTransmissions = y)
                    m_Children.Add("CreditScores", Function(x) x.CreditScores, Sub(x, y) x.CreditScores = y)
                    ' Reading this entry goes through the CreditScore getter. That getter adds a
                    ' placeholder to CreditScores when the collection is empty, and after that
                    ' IsEmpty returns False. This entry and the CreditScores entry reach the same
                    ' first element.
                    m_Children.Add("CreditScore", Function(x) x.CreditScore, Sub(x, y) x.CreditScore = y)
                    m_Children.Add("SAQImportedDrivers", Function(x) x.SAQImportedDrivers, Sub(x, y) x.SAQImportedDrivers = y)
                    m_Children.Add("SAQImportedVehicles", Function(x) x.SAQImportedVehicles, Sub(x, y) x.SAQImportedVehicles = y)
                    ' Reading this entry creates a default RCPOSScore when the field is Nothing. A
                    ' walk over the entries can therefore change what IsEmpty returns, depending
                    ' on the new score's RCPOSScoreNum.Id.
                    m_Children.Add("RCPOSScore", Function(x) x.RCPOSScore, Sub(x, y) x.RCPOSScore = y)
                    m_Children.Add("RCPOSScoreSection", Function(x) x.RCPOSScoreSection, Sub(x, y) x.RCPOSScoreSection = y)
                    m_Children.Add("CarfaxTransmissions", Function(x) x.CarfaxTransmissions, Sub(x, y) x.CarfaxTransmissions = y)
                    m_Children.Add("TransUnionTransmissionRVPImportedDrivers", Function(x) x.TransUnionTransmissionRVPImportedDrivers, Sub(x, y) x.TransUnionTransmissionRVPImportedDrivers = y)
                    m_Children.Add("AddressVerificationTransmissions", Function(x) x.AddressVerificationTransmissions, Sub(x, y) x.AddressVerificationTransmissions = y)
                    m_Children.Add("PropertyRiskInfoTransmissions", Function(x) x.PropertyRiskInfoTransmissions, Sub(x, y) x.PropertyRiskInfoTransmissions = y)
                    m_Children.Add("AutoInfoTransmissions", Function(x) x.AutoInfoTransmissions, Sub(x, y) x.AutoInfoTransmissions = y)
                    m_Children.Add("ISOTransmissions", Function(x) x.ISOTransmissions, Sub(x, y) x.ISOTransmissions = y)
                    ' A member added to the class needs its own Add line here before it can be
                    ' reached by name through Children.
                    m_Children.Add("AutoDiscoveryTransmissions", Function(x) x.AutoDiscoveryTransmissions, Sub(x, y) x.AutoDiscoveryTransmissions = y)
                End If

                ' Returned as the Children type that the overridden property declares. The cached
                ' generic instance is the same one on every call.
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs before the serializer writes the object. The body changes nothing, so fields are
        ''' written as they stand, including any defaults that getters have already created.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub
        ''' <summary>
        ''' Runs after writing finishes. No state is touched, so the object is left exactly as it
        ''' was before serialization.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub
        ''' <summary>
        ''' Runs after the fields are read back. Nothing is restored here, so members absent from
        ''' the stream stay Nothing or 0 until a getter or setter touches them.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

    End Class


End Namespace
