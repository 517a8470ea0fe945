' Defines the WCF message pair for verifying a policy against a claim. The request identifies the
' claim, the policy and its image, and carries Apply and Verify flags plus several descriptive
' values. It can also hold verification items and a DCPolicy. The response returns a Success flag
' and possibly a new claim number. Every request member sets EmitDefaultValue False, so zeros,
' False and Nothing are left out of the message and arrive as defaults. DCPolicy is the exception
' in how it is stored: its field is Protected and its setter goes through the inherited
' SetFieldValue.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.DC

Namespace ClaimsService.VerifyPolicy

    ''' <summary>
    ''' KnownType registers VerificationItem with the serializer, so items in VerificationItems are
    ''' recognized when they are read back.
    ''' </summary>
    <DataContract(),
     KnownType(GetType(VerificationItem))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "
        ' claim key for picking up the claim
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        ' key to retrieve the policy
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ' used to apply/revert, etc.
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ' apply flag
        <DataMember(Name:="Apply", EmitDefaultValue:=False)>
        Private m_Apply As Boolean

        ' verify flag
        <DataMember(Name:="Verify", EmitDefaultValue:=False)>
        Private m_Verify As Boolean

        ''' <summary>
        ''' Like Apply and Verify, this flag is written only when True.
        ''' </summary>
        <DataMember(Name:="RetainAdjuster", EmitDefaultValue:=False)>
        Private m_RetainAdjuster As Boolean

        ' verification results returned to UI to display issues and ask if the user wants to proceed
        <DataMember(Name:="VerificationItems", EmitDefaultValue:=False)>
        Private m_VerificationItems As InsCollection(Of VerificationItem)

        ''' <summary>
        ''' A Nothing policy number is omitted. An empty string is not the default for String, so it
        ''' is still written.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String

        ''' <summary>
        ''' VersionId and ClaimTrackingTypeId are dropped when 0, so a 0 cannot be told apart from a
        ''' value that was never sent.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        <DataMember(Name:="ClaimTrackingTypeId", EmitDefaultValue:=False)>
        Private m_ClaimTrackingTypeId As Integer

        ''' <summary>
        ''' If supplied in the request data this will be used as the loss location.
        ''' </summary>
        <DataMember(Name:="LossLocation", EmitDefaultValue:=False)>
        Private m_LossLocation As Diamond.Common.Objects.Address

        ''' <summary>
        ''' Decimal zero counts as the default and is dropped, so a vehicle value of 0 arrives as 0
        ''' with no sign that it was sent.
        ''' </summary>
        <DataMember(Name:="VehicleValue", EmitDefaultValue:=False)>
        Private m_VehicleValue As Decimal

        ''' <summary>
        ''' Protected rather than Private, so derived classes can read or write the field directly
        ''' without going through the property setter.
        ''' </summary>
        <DataMember(Name:="DCPolicy", EmitDefaultValue:=False)>
        Protected m_DCPolicy As DCPolicy
#End Region

#Region " Public Properties "
        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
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

        Public Property Apply() As Boolean
            Get
                Return Me.m_Apply
            End Get
            Set(ByVal value As Boolean)
                Me.m_Apply = value
            End Set
        End Property

        Public Property Verify() As Boolean
            Get
                Return Me.m_Verify
            End Get
            Set(ByVal value As Boolean)
                Me.m_Verify = value
            End Set
        End Property

        Public Property RetainAdjuster() As Boolean
            Get
                Return Me.m_RetainAdjuster
            End Get
            Set(ByVal value As Boolean)
                Me.m_RetainAdjuster = value
            End Set
        End Property

        ''' <summary>
        ''' No constructor creates this collection, so it is Nothing unless a caller or the service
        ''' assigns one. While it is Nothing it is left out of the message.
        ''' </summary>
        Public Property VerificationItems() As InsCollection(Of VerificationItem)
            Get
                Return Me.m_VerificationItems
            End Get
            Set(ByVal value As InsCollection(Of VerificationItem))
                Me.m_VerificationItems = value
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal value As String)
                Me.m_PolicyNumber = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal value As Integer)
                Me.m_VersionId = value
            End Set
        End Property

        Public Property ClaimTrackingTypeId() As Integer
            Get
                Return Me.m_ClaimTrackingTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimTrackingTypeId = value
            End Set
        End Property

        Public Property LossLocation() As Diamond.Common.Objects.Address
            Get
                Return Me.m_LossLocation
            End Get
            Set(ByVal value As Diamond.Common.Objects.Address)
                Me.m_LossLocation = value
            End Set
        End Property

        Public Property VehicleValue() As Decimal
            Get
                Return Me.m_VehicleValue
            End Get
            Set(ByVal value As Decimal)
                Me.m_VehicleValue = value
            End Set
        End Property

        Public Property DCPolicy As DCPolicy
            Get
                Return m_DCPolicy
            End Get
            Set(value As DCPolicy)
                ' Unlike the other setters, this one passes the field, the new value, the member
                ' name and True to the inherited SetFieldValue. Whatever that method does on a
                ' change therefore applies to DCPolicy alone.
                Me.SetFieldValue(Me.m_DCPolicy, value, "DCPolicy", True)
            End Set
        End Property
#End Region

#Region " Construction/Destruction "
        Public Sub New()
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' VerifyPolicy Response Data
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "
        ''' <summary>
        ''' The explicit False initializer matches the Boolean default, so it changes nothing. A
        ''' False result is also omitted on the wire.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Stays Nothing until the service sets it and is left out of the message while Nothing. A
        ''' client's NewClaimNumber is therefore Nothing whenever the service did not assign one.
        ''' </summary>
        <DataMember(Name:="NewClaimNumber", EmitDefaultValue:=False)>
        Private m_NewClaimNumber As String = Nothing

        Public Property NewClaimNumber() As String
            Get
                Return Me.m_NewClaimNumber
            End Get
            Set(ByVal value As String)
                Me.m_NewClaimNumber = value
            End Set
        End Property
#End Region

#Region " Public Properties "

#End Region

#Region " Construction/Destruction "
        Public Sub New()
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Request for VerifyPolicy.
    ''' </summary>
    <MessageContract(WrapperName:="VerifyPolicy.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response for VerifyPolicy.
    ''' </summary>
    <MessageContract(WrapperName:="VerifyPolicy.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
