' Carries policy and claim identifiers as a data contract of plain read/write properties over
' serialized fields. FromImage fills the policy half from a policy Image, including whether it is
' a package policy. The four claim fields are left at zero by FromImage and must be set by the
' caller.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy

Namespace RuleEngineService.EvaluateClaimRules
    <DataContract()> _
    Public Class Criteria

        ''' <summary>
        ''' Every field omits its value from the message when it is zero or False, so a receiver
        ''' cannot tell an unset id from one set to 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer

        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> _
        Private m_AgencyProducerId As Integer

        <DataMember(Name:="IsPackagePolicy", EmitDefaultValue:=False)> _
        Private m_IsPackagePolicy As Boolean

        <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> _
        Private m_PolicyStatusCodeId As Integer

        <DataMember(Name:="QuoteTypeId", EmitDefaultValue:=False)> _
        Private m_QuoteTypeId As Integer

        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)> _
        Private m_TransactionTypeId As Integer

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="PreviousImageNum", EmitDefaultValue:=False)> _
        Private m_PreviousImageNum As Integer

        ''' <summary>
        ''' The four claim fields are not filled by FromImage and stay 0 unless set directly.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureNum As Integer

        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
        Private m_ClaimTransactionNum As Integer

#Region "Constructors"

        ''' <summary>
        ''' This constructor calls only the Object base constructor, so all fields start at 0 or
        ''' False.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub

#End Region

        '** Public Properties
#Region "Public Properties"

        ''' <summary>
        ''' Each property passes straight through to its field with no range check, so zero or
        ''' negative ids are stored as given.
        ''' </summary>
        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(ByVal value As Integer)
                Me.m_AgencyId = value
            End Set
        End Property

        Public Property AgencyProducerId() As Integer
            Get
                Return Me.m_AgencyProducerId
            End Get
            Set(ByVal value As Integer)
                Me.m_AgencyProducerId = value
            End Set
        End Property

        Public Property IsPackagePolicy() As Boolean
            Get
                Return Me.m_IsPackagePolicy
            End Get
            Set(ByVal value As Boolean)
                Me.m_IsPackagePolicy = value
            End Set
        End Property

        Public Property PolicyStatusCodeId() As Integer
            Get
                Return Me.m_PolicyStatusCodeId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyStatusCodeId = value
            End Set
        End Property

        Public Property QuoteTypeId() As Integer
            Get
                Return Me.m_QuoteTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_QuoteTypeId = value
            End Set
        End Property

        Public Property TransactionTypeId() As Integer
            Get
                Return Me.m_TransactionTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_TransactionTypeId = value
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        Public Property PreviousImageNum() As Integer
            Get
                Return Me.m_PreviousImageNum
            End Get
            Set(ByVal value As Integer)
                Me.m_PreviousImageNum = value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return Me.m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimFeatureNum = value
            End Set
        End Property

        Public Property ClaimTransactionNum() As Integer
            Get
                Return Me.m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimTransactionNum = value
            End Set
        End Property

#End Region

        '** Public Methods
#Region "Public Methods"

        ''' <summary>
        ''' Returns Nothing for a Nothing image rather than an empty Criteria, so callers must check
        ''' the result. Otherwise it copies nine values from the image: agency, producer, the
        ''' package flag from IsPackage(), status, quote type, transaction type, policy id, image
        ''' number and previous image number.
        ''' </summary>
        Public Shared Function FromImage(ByVal instance As Image) As Criteria
            Dim result As Criteria = Nothing
            If (instance IsNot Nothing) Then
                result = New Criteria
                result.AgencyId = instance.AgencyId
                result.AgencyProducerId = instance.AgencyProducerId
                result.IsPackagePolicy = instance.IsPackage()
                result.PolicyStatusCodeId = instance.PolicyStatusCodeId
                result.QuoteTypeId = instance.QuoteTypeId
                result.TransactionTypeId = instance.TransactionTypeId
                ' PolicyId and PolicyImageNum are read through a PremiumBearingObject reference,
                ' so member lookup follows that type's declarations rather than Image's.
                result.PolicyId = CType(instance, Diamond.Common.Objects.PremiumBearingObject).PolicyId
                result.PolicyImageNum = CType(instance, Diamond.Common.Objects.PremiumBearingObject).PolicyImageNum
                result.PreviousImageNum = instance.PreviousImageNum
            End If
            Return result
        End Function

#End Region

    End Class

    'NOTE: There no request or response classes for this service
End Namespace
