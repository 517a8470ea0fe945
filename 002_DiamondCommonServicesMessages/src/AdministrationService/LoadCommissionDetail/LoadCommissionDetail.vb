' Declares the message pair whose request sends one AgencyCommissionID and whose response returns
' an InsCollection of AgencyCommissionDetail. Request and Response wrap these data classes under
' the LoadCommissionDetail wrapper names. Only fields marked DataMember cross the wire, under the
' names given in the attribute.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace AdministrationService.LoadCommissionDetail

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        '============================================================================
        ' Properties
        '============================================================================
        <DataMember(Name:="AgencyCommissionID", EmitDefaultValue:=False)> Private m_AgencyCommissionID As Long
#Region "Auto Property"
        ''' <summary>
        ''' An ID of 0 is not written because EmitDefaultValue is False. The receiver then sees its
        ''' own default of 0, so the value ends up the same by a different path.
        ''' </summary>
        Public Property AgencyCommissionID() As Long
            Get
                Return m_AgencyCommissionID
            End Get
            Set(ByVal value As Long)
                m_AgencyCommissionID = value
            End Set
        End Property
#End Region

        '============================================================================
        ' Constructors
        '============================================================================
        Public Sub New()
            MyBase.New()

        End Sub

    End Class
    ''' <summary>
    ''' KnownType lists AgencyCommissionDetail for the serializer. It names the same type as the
    ''' collection elements below, so the two change together.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetail))> Public Class ResponseData
        Inherits ResponseDataBase
        '============================================================================
        ' Member Variables
        '============================================================================
        <DataMember(Name:="CommissionDetail", EmitDefaultValue:=False)> Private m_CommissionDetail As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetail)
        '############################################################################
        ' Properties
        '############################################################################
#Region "Auto-implemented Property"
        ''' <summary>
        ''' This starts as Nothing, since nothing initializes m_CommissionDetail. A Nothing
        ''' collection is left out of the message, whereas an empty one is written, so a receiver
        ''' can tell the two apart.
        ''' </summary>
        Public Property CommissionDetail() As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetail)
            Get
                Return m_CommissionDetail
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetail))
                m_CommissionDetail = value
            End Set
        End Property
#End Region

        '============================================================================
        ' Member Functions
        '============================================================================
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        ''' <summary>
        ''' Runs after the serializer has written this object. It pairs with OnSerializingMethod,
        ''' which runs just before writing begins.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class
    <MessageContract(WrapperName:="LoadCommissionDetail.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Changing WrapperName changes the message body element that both sides must agree on;
    ''' renaming the class does not.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCommissionDetail.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
