' Defines the WCF message pair for the bulk transfer features operation. RequestData carries the
' caller's assignment inputs and ResponseData carries an Integer-to-Boolean map back, while
' Request and Response bind them to the generic RequestBase and ResponseBase. Both data classes
' use DataContract serialization, so only fields marked DataMember are sent. Each of those fields
' sets EmitDefaultValue False, so a zero, False, an enum's zero value or Nothing is left out of
' the message and the receiver reads that same default. EligibleClaims appears in both directions,
' so a caller can send a map and get one back.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Personnel
Imports Diamond.Common.Objects.Workflow


Namespace ClaimsService.BulkTransferFeatures

    ''' <summary>
    ''' KnownType registers UserAssignment with the data contract serializer, so objects of that
    ''' type are recognized when they appear in this contract's members.
    ''' </summary>
    <DataContract(),
   KnownType(GetType(UserAssignment))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' The member is omitted when it holds the enum's zero value, and the receiver then reads
        ''' that same zero value.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
        Private m_SaveAttempt As Enums.Claims.SaveAttempt

        ''' <summary>
        ''' A False value is never written. The receiver reads False either way, so leaving it out
        ''' changes nothing.
        ''' </summary>
        <DataMember(Name:="TransferEligibleClaims", EmitDefaultValue:=False)>
        Private m_TransferEligibleClaims As Boolean

        ''' <summary>
        ''' The constructor fills this with an empty collection, but the data contract serializer
        ''' does not run constructors when reading. If a sender sets it to Nothing, the member is
        ''' left out and the receiver's field stays Nothing rather than empty.
        ''' </summary>
        <DataMember(Name:="AssignedList", EmitDefaultValue:=False)>
        Private m_AssignedList As InsCollection(Of UserAssignment)

        ''' <summary>
        ''' Follows the same rule as AssignedList. It is empty after construction on the sending
        ''' side, but Nothing after deserialization if the sender cleared it.
        ''' </summary>
        <DataMember(Name:="AssignedTasks", EmitDefaultValue:=False)>
        Private m_AssignedTasks As InsCollection(Of Objects.Workflow.Workflow)

        ''' <summary>
        ''' An Id of 0 is not written and arrives as 0, so zero is the one value the receiver cannot
        ''' tell apart from not sent.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelId As Integer

        ''' <summary>
        ''' Both personnel enums drop their zero value from the message, just like SaveAttempt.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelTypeId As ClaimsPersonnelType

        <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)>
        Private m_ClaimAdjusterTypeId As ClaimsAdjusterType

        ''' <summary>
        ''' Maps Integer keys to Boolean flags. The constructor does not create it, so it stays
        ''' Nothing until a caller assigns one, and a Nothing map is left out of the message.
        ''' </summary>
        <DataMember(Name:="EligibleClaims", EmitDefaultValue:=False)>
        Private m_EligibleClaims As Dictionary(Of Integer, Boolean)

#End Region

#Region " Public Properties "

        Public Property SaveAttempt() As Enums.Claims.SaveAttempt
            Get
                Return Me.m_SaveAttempt
            End Get
            Set(ByVal value As Enums.Claims.SaveAttempt)
                Me.m_SaveAttempt = value
            End Set
        End Property

        Public Property TransferEligibleClaims() As Boolean
            Get
                Return Me.m_TransferEligibleClaims
            End Get
            Set(ByVal value As Boolean)
                Me.m_TransferEligibleClaims = value
            End Set
        End Property

        Public Property AssignedList() As InsCollection(Of UserAssignment)
            Get
                Return Me.m_AssignedList
            End Get
            Set(ByVal value As InsCollection(Of UserAssignment))
                Me.m_AssignedList = value
            End Set
        End Property

        Public Property AssignedTasks() As InsCollection(Of Objects.Workflow.Workflow)
            Get
                Return Me.m_AssignedTasks
            End Get
            Set(ByVal value As InsCollection(Of Objects.Workflow.Workflow))
                Me.m_AssignedTasks = value
            End Set
        End Property

        ''' <summary>
        ''' Unique Id of claims personnel object that has been selected for task assignment.
        ''' </summary>
        ''' <value>Integer.</value>
        ''' <returns>An Integer representing the value of ClaimPersonnelId.</returns>
        ''' <remarks>This member is used when the assignemnt is made from Advanced Search The member is not used when assigning directly from claims workspace. Please see AssignToUserInternal for more detail.</remarks>
        Public Property ClaimPersonnelId() As Integer
            Get
                Return Me.m_ClaimPersonnelId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimPersonnelId = value
            End Set
        End Property

        ''' <summary>
        ''' Type of claims personnel object user selected for task assignment.
        ''' </summary>
        ''' <value>A value from ClaimsPersonnelType enumeration.</value>
        ''' <returns>ClaimsPersonnelType.</returns>
        ''' <remarks>This member is used when the assignemnt is made from Advanced Search The member is not used when assigning directly from claims workspace. Please see AssignToUserInternal for more detail.</remarks>
        Public Property ClaimPersonnelTypeId() As ClaimsPersonnelType
            Get
                Return Me.m_ClaimPersonnelTypeId
            End Get
            Set(ByVal value As ClaimsPersonnelType)
                Me.m_ClaimPersonnelTypeId = value
            End Set
        End Property

        Public Property ClaimAdjusterTypeId() As ClaimsAdjusterType
            Get
                Return Me.m_ClaimAdjusterTypeId
            End Get
            Set(ByVal value As ClaimsAdjusterType)
                Me.m_ClaimAdjusterTypeId = value
            End Set
        End Property
        Public Property EligibleClaims() As Dictionary(Of Integer, Boolean)
            Get
                Return Me.m_EligibleClaims
            End Get
            Set(ByVal value As Dictionary(Of Integer, Boolean))
                Me.m_EligibleClaims = value
            End Set
        End Property

#End Region

#Region " Construction/Destruction "

        ''' <summary>
        ''' Creates both collections up front so callers can add to AssignedList and AssignedTasks
        ''' without a null check. EligibleClaims is not created here.
        ''' </summary>
        Public Sub New()

            Me.m_AssignedList = New InsCollection(Of UserAssignment)
            Me.m_AssignedTasks = New InsCollection(Of Objects.Workflow.Workflow)

        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Carries only the map. It starts as Nothing and is omitted from the message until the service
    ''' assigns it.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "
        <DataMember(Name:="EligibleClaims", EmitDefaultValue:=False)>
        Private m_EligibleClaims As Dictionary(Of Integer, Boolean)
#End Region

#Region " Public Properties "
        Public Property EligibleClaims() As Dictionary(Of Integer, Boolean)
            Get
                Return Me.m_EligibleClaims
            End Get
            Set(ByVal value As Dictionary(Of Integer, Boolean))
                Me.m_EligibleClaims = value
            End Set
        End Property
#End Region

#Region " Construction/Destruction "
        Public Sub New()
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Request for BulkTransferFeatures.
    ''' </summary>
    <MessageContract(WrapperName:="BulkTransferFeatures.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response for BulkTransferFeatures.
    ''' </summary>
    <MessageContract(WrapperName:="BulkTransferFeatures.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
