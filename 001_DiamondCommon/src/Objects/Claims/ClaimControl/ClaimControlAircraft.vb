Imports System.Runtime.Serialization
Imports System.String
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims.Claimant
Imports Diamond.Common.Objects.Claims.Appraisal
Imports Diamond.Common.Objects.Claims.Salvage

Namespace Objects.Claims.ClaimControl

#Region " Claim Control Aircraft "

    ''' <summary>
    ''' Claim Control Aircraft
    ''' </summary>
    ''' <remarks>Table name: ClaimControlAircraft. Unique clustered index is defined on: claimcontrol_id, claimcontrolaircraft_num</remarks>
    <Serializable()> _
    <KnownType(GetType(ClaimControlAircraft))> _
    <DataContract(Name:="ClaimControlAircraft", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(Claims.ClaimControl.ClaimControlAircraftAI))> _
    <KnownType(GetType(Claims.ClaimControl.ClaimControlAircraftEntity))> _
    <KnownType(GetType(Claims.Salvage.SalvageVehicle))> _
    <DataTable("connection_company", "ClaimControlAircraft", "", {"claimcontrol_id", "claimcontrolaircraft_num"})> _
    <DataFieldMissing({"ClaimControlAircraftOwner", "ClaimControlAircraftOperator", "ClaimControlSalvageYard", "ClaimAIs"})> _
    Public Class ClaimControlAircraft
        Inherits Aircraft

#Region " Data "

        ''' <summary>
        ''' Reference to the original vehicle data if it changes
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)> _
        Protected m_Original As ClaimControlAircraft

        ''' <summary>
        ''' Claimant's claim identifer
        ''' </summary>
        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' Unit's number that is uniquely identifies it within a claim
        ''' </summary>
        <DataField("claimcontrolaircraft_num")> <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)> _
        Protected m_ClaimControlAircraftNum As Integer

        ''' <summary>
        ''' Pay to
        ''' </summary>
        <DataField("claimpayee_id")> <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
        Protected m_ClaimPayeeId As Integer

        ''' <summary>
        ''' Loss History Operator
        ''' </summary>
        <DataField("claimclueoperator_id")> <DataMember(Name:="ClaimLossHistoryOperatorId", EmitDefaultValue:=False)> _
        Protected m_ClaimLossHistoryOperatorId As Integer

        ''' <summary>
        ''' Owner's unit level name
        ''' </summary>
        <DataMember(Name:="ClaimControlAircraftOwner", EmitDefaultValue:=False)> _
        Protected m_ClaimControlAircraftOwner As ClaimControlAircraftEntity

        ''' <summary>
        ''' Operator's unit level name
        ''' </summary>
        <DataMember(Name:="ClaimControlAircraftOperator", EmitDefaultValue:=False)> _
        Protected m_ClaimControlAircraftOperator As ClaimControlAircraftEntity

        ''' <summary>
        ''' Address
        ''' </summary>
        <DataMember(Name:="LossAddress", EmitDefaultValue:=False)> _
        Protected m_LossAddress As New Address

        ''' <summary>
        ''' Display name
        ''' </summary>
        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
        Protected m_DisplayName As String

        ''' <summary>
        ''' FLAG the vehicle's additional deductible applied by the user (Cat Losses)
        ''' </summary>
        <DataMember(Name:="FeatureLevelDeductible", EmitDefaultValue:=False)> _
        Protected m_FeatureLevelDeductible As Decimal


        '''<summary>
        ''' Number of attachments
        ''' </summary>
        <DataField("attachment_count", True)> <DataMember(Name:="AttachmentCount", EmitDefaultValue:=False)> _
        Protected m_AttachmentCount As Integer

        ''' <summary>
        ''' ACD appraiser
        ''' </summary>
        <DataMember(Name:="ACDAppraiser", EmitDefaultValue:=False)> Protected m_ACDAppraiser As ACDAppraiser

        ''' <summary>
        ''' To hold vehicle level salvage information
        ''' </summary>
        <DataMember(Name:="SalvageVehicle", EmitDefaultValue:=False)> Protected m_SalvageVehicle As Salvage.SalvageVehicle

        ''' <summary>
        ''' Salvage yard information
        ''' </summary>
        <DataMember(Name:="SalvageYard", EmitDefaultValue:=False)> Protected m_SalvageYard As ClaimEntity
#End Region

#Region " Properties "

        ''' <summary>
        ''' Reference to the original vehicle data if it changes
        ''' </summary>
        Public Property Original As ClaimControlAircraft
            Get
                Return m_Original
            End Get

            Set(value As ClaimControlAircraft)
                ' As on the airport, the original copy is the same type and can nest its own
                ' Original.
                SetFieldValue(m_Original, value, "Original")
            End Set
        End Property
        Public Overloads Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get

            Set(value As Integer)
                ' This setter, and the key, payee and operator setters below, write the field
                ' directly instead of calling SetFieldValue, unlike the matching setters on
                ' ClaimControlAirport.
                m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimControlId and ClaimControlAircraftNum form the unique key of ClaimControlAircraft.
        ''' Overloads hides any Aircraft property with the same name and signature when reached
        ''' through this type.
        ''' </summary>
        Public Overloads Property ClaimControlAircraftNum As Integer
            Get
                Return m_ClaimControlAircraftNum
            End Get
            Set(value As Integer)
                m_ClaimControlAircraftNum = value
            End Set
        End Property

        ''' <summary>
        ''' Pay to
        ''' </summary>
        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get

            Set(value As Integer)
                m_ClaimPayeeId = value
            End Set
        End Property
        ''' <summary>
        ''' Loss History Operator
        ''' </summary>
        Public Property ClaimLossHistoryOperatorId As Integer
            Get
                Return m_ClaimLossHistoryOperatorId
            End Get

            Set(value As Integer)
                m_ClaimLossHistoryOperatorId = value
            End Set
        End Property

        ''' <summary>
        ''' Owner's unit level name
        ''' </summary>
        Public Property ClaimControlAircraftOwner As ClaimControlAircraftEntity
            Get
                ' Reading Owner never returns Nothing, but the read itself stores a new empty
                ' entity. From then on the member is no longer Nothing, so EmitDefaultValue False
                ' stops leaving it out of the message.
                If m_ClaimControlAircraftOwner Is Nothing Then m_ClaimControlAircraftOwner = New ClaimControlAircraftEntity()
                Return m_ClaimControlAircraftOwner
            End Get

            Set(value As ClaimControlAircraftEntity)
                ' Setting Nothing is allowed; the next read replaces it with a new empty entity.
                m_ClaimControlAircraftOwner = value
            End Set
        End Property

        ''' <summary>
        ''' Operator's unit level name
        ''' </summary>
        Public Property ClaimControlAircraftOperator As ClaimControlAircraftEntity
            Get
                ' This works the same as the owner: a read creates and keeps an empty entity.
                If m_ClaimControlAircraftOperator Is Nothing Then m_ClaimControlAircraftOperator = New ClaimControlAircraftEntity()
                Return m_ClaimControlAircraftOperator
            End Get

            Set(value As ClaimControlAircraftEntity)
                m_ClaimControlAircraftOperator = value
            End Set
        End Property

        ''' <summary>
        ''' The New initializer runs only on construction, not on deserialization. No DataMember is
        ''' declared on this property, and ClaimAIs is listed in DataFieldMissing on the class.
        ''' </summary>
        Public Overloads Property ClaimAIs As New InsCollection(Of ClaimControlAircraftAI)


        ''' <summary>
        ''' Address for the unit
        ''' </summary>
        Public Property LossAddress As Address
            Get
                ' The field starts as New Address, but deserialization does not run that
                ' initializer, so a message without LossAddress leaves it Nothing. This rebuilds
                ' it on first read.
                If m_LossAddress Is Nothing Then
                    m_LossAddress = New Address
                    ' ResetIsChanged runs on the fresh Address before it is returned. The owner,
                    ' operator and salvage getters skip this step.
                    m_LossAddress.ResetIsChanged()
                End If

                Return m_LossAddress
            End Get
            Set(value As Address)
                m_LossAddress = value
            End Set
        End Property

        ''' <summary>
        ''' Display name
        ''' </summary>
        Public Property DisplayName As String
            Get
                ' Nothing is turned into String.Empty on read and stored, so callers never get
                ' Nothing here.
                If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
                Return m_DisplayName
            End Get

            Set(value As String)
                m_DisplayName = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows hides every base member named Attachments. Code holding an Aircraft reference
        ''' reaches the base member, not this collection. The initializer is also skipped on
        ''' deserialization.
        ''' </summary>
        Public Shadows Property Attachments As New InsCollection(Of Attachments.AttachListItem)

        ''' <summary>
        ''' FLAG the vehicle's additional deductible applied by the user (Cat Losses)
        ''' </summary>
        Public Property FeatureLevelDeductible As Decimal
            Get
                Return m_FeatureLevelDeductible
            End Get

            Set(value As Decimal)
                ' With EmitDefaultValue False, a deductible of 0 is left out of the message. The
                ' receiver still reads 0, because that is the Decimal default.
                SetFieldValue(m_FeatureLevelDeductible, value, "FeatureLevelDeductible")
            End Set
        End Property

        ''' <summary>
        ''' Number of attachments
        ''' </summary>
        Public Property AttachmentCount As Integer
            Get
                Return m_AttachmentCount
            End Get
            Set(value As Integer)
                SetFieldValue(m_AttachmentCount, value, "AttachmentCount")
            End Set
        End Property


        ''' <summary>
        ''' This collection is registered in Children under the name "ACDAppraisalEstimates".
        ''' </summary>
        Public Overloads Property ACDAppraisalEstimates As New InsCollection(Of ACDAppraisalEstimate)

        ''' <summary>
        ''' ACD appraiser
        ''' </summary>
        Public Property ACDAppraiser As ACDAppraiser
            Get
                Return m_ACDAppraiser
            End Get

            Set(value As ACDAppraiser)
                SetFieldValue(m_ACDAppraiser, value, "ACDAppraiser")
            End Set
        End Property

        ''' <summary>
        ''' To hold vehicle level salvage information
        ''' </summary>
        Public Overloads Property SalvageVehicle As SalvageVehicle
            Get
                ' A read stores a new SalvageVehicle, so after any read the member is no longer
                ' Nothing and is sent.
                If (m_SalvageVehicle Is Nothing) Then
                    m_SalvageVehicle = New Salvage.SalvageVehicle()
                End If
                Return m_SalvageVehicle
            End Get

            Set(value As SalvageVehicle)
                m_SalvageVehicle = value
            End Set
        End Property
        ''' <summary>
        ''' Salvage yard information
        ''' </summary>
        Public Overloads Property SalvageYard As ClaimEntity
            Get
                If (m_SalvageYard Is Nothing) Then
                    m_SalvageYard = New ClaimEntity()
                End If
                Return m_SalvageYard
            End Get

            Set(value As ClaimEntity)
                ' Unlike the SalvageVehicle setter, this one goes through SetFieldValue.
                SetFieldValue(m_SalvageYard, value, "SalvageYard")
            End Set
        End Property


        ''' <summary>
        ''' This is kept out of binary serialization and holds only accessors. After deserialization
        ''' it is Nothing, and the getter builds it again.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of ClaimControlAircraft)
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    ' The map is built once on top of the base class's Children, and then two
                    ' entries are added. Each entry pairs a name with a getter and a setter, so a
                    ' renamed property needs its string and both lambdas changed together.
                    m_Children = New Children(Of ClaimControlAircraft)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of ACDAppraisalEstimate))("ACDAppraisalEstimates", Function(x) x.ACDAppraisalEstimates, Sub(x, y) x.ACDAppraisalEstimates = y)
                    m_Children.Add(Of ACDAppraiser)("ACDAppraiser", Function(x) x.ACDAppraiser, Sub(x, y) x.ACDAppraiser = y)
                End If
                Return m_Children
            End Get
        End Property


#End Region

#Region " Methods "

        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A whitespace-only DisplayName becomes Nothing, so it is left out of the message. For
            ' example, a name of two spaces is not sent.
            If IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This puts String.Empty back after writing. Whitespace-only text is not restored, so
            ' the sender is left with an empty name.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A missing DisplayName arrives as Nothing and becomes String.Empty, the same value
            ' the getter would give.
            If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
        End Sub

#End Region

    End Class

#End Region

#Region " Claim Control Aircraft Additional Interest "

    ''' <summary>
    ''' Claim Control Aircraft Additional Interest
    ''' </summary>
    ''' <remarks>Table name: ClaimControlAircraftAI. Unique clustered index is defined on: claimcontrol_id, claimcontrolaircraft_num, claimcontrolaircraftai_num</remarks>
    ''' <remarks>
    ''' Additional Interest info
    ''' For Additional interest, all pieces of information are worth storing:
    ''' ContactTypeId, NameTypeId, addresses, typecodes, emails, phones,etc.
    ''' So Inherit from the whole Claimant (minus the Driver specific pieces).
    ''' </remarks>
    <Serializable(), DataContract(Name:="ClaimControlAircraftAdditionalInterest", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "ClaimControlAircraftAI", "", {"claimcontrol_id", "claimcontrolaircraft_num", "claimcontrolaircraftai_num"})> _
    <Entity("ClaimControlAircraftAINameLink", "ClaimControlAircraftAIAddressLink", "ClaimControlAircraftAIPhoneLink", "ClaimControlAircraftAIEmailLink", True, False, False, False, False)> _
    Public Class ClaimControlAircraftAI
        Inherits Claims.ClaimControl.ClaimControlAI

#Region " Data "

        ''' <summary>
        ''' Claim control Aircraft number
        ''' </summary>
        <DataField("claimcontrolaircraft_num")> <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)> _
        Protected m_ClaimControlAircraftNum As Integer

        ''' <summary>
        ''' Claim control Aircraft additional interest number
        ''' </summary>
        <DataField("claimcontrolaircraftai_num")> <DataMember(Name:="ClaimControlAircraftAINum", EmitDefaultValue:=False)> _
        Protected m_ClaimControlAircraftAINum As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' Claim control Aircraft number
        ''' </summary>
        Public Property ClaimControlAircraftNum As Integer
            Get
                Return m_ClaimControlAircraftNum
            End Get

            Set(value As Integer)
                ' Together with claimcontrol_id and the AI number, this is part of the
                ' ClaimControlAircraftAI unique key. It is written directly, without
                ' SetFieldValue.
                m_ClaimControlAircraftNum = value
            End Set
        End Property

        ''' <summary>
        ''' Claim control Aircraft additional interest number
        ''' </summary>
        Public Property ClaimControlAircraftAINum As Integer
            Get
                Return m_ClaimControlAircraftAINum
            End Get

            Set(value As Integer)
                m_ClaimControlAircraftAINum = value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region " Claim Control Aircraft Appraisal "

    ''' <summary>
    ''' Claim Control Aircraft Appraisal. Contains the appraisal information that is related to a AI on a claim.
    ''' </summary>
    ''' <remarks>Table name: ClaimAppraisal. Unique clustered index is defined on: claimcontrol_id, claimcontrolaircraft_num, claimappraisal_num</remarks>
    <Serializable()> _
    <KnownType(GetType(ClaimControlAircraftAppraisal))> _
    <DataContract(Name:="ClaimControlAircraftAppraisal", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Diamond", "ClaimAppraisal", "", {"claimcontrol_id", "claimcontrolaircraft_num", "claimappraisal_num"})> _
    Public Class ClaimControlAircraftAppraisal
        Inherits ClaimControlAppraisal

#Region " Data "

        ''' <summary>
        ''' Reference to the original vehicle data if it changes
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)> _
        Protected m_Original As ClaimControlAircraftAppraisal

        ''' <summary>
        ''' Claim control Aircraft number
        ''' </summary>
        <DataField("claimcontrolaircraft_num")> <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)> _
        Protected m_ClaimControlAircraftNum As Integer


#End Region

#Region " Properties "

        Public Property Original As ClaimControlAircraftAppraisal
            Get
                Return m_Original
            End Get

            Set(value As ClaimControlAircraftAppraisal)
                ' As on the airport appraisal, the original copy is the same type and can nest its
                ' own Original.
                SetFieldValue(m_Original, value, "Original")
            End Set
        End Property
        ''' <summary>
        ''' Claim control Aircraft number 
        ''' </summary>
        Public Overloads Property ClaimControlAircraftNum As Integer
            Get
                Return m_ClaimControlAircraftNum
            End Get

            Set(value As Integer)
                ' This shares the ClaimAppraisal table with ClaimControlAirportAppraisal; this
                ' number, rather than an airport number, ties the row to an aircraft. It is
                ' written directly, unlike the Original setter.
                m_ClaimControlAircraftNum = value
            End Set
        End Property

#End Region

    End Class

#End Region

End Namespace
