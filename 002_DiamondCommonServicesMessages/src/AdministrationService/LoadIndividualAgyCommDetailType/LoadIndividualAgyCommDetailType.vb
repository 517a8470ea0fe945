' Declares the message pair whose request carries one AgencyCommissionDetailTypeId and whose
' response returns an InsCollection of AgencyCommissionDetailType in IndividualAgyCommDetailType.
' Request and Response carry the data classes as message contracts. The serializer works on the
' private DataMember fields, so the wire names come from the attributes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.AdministrationService
Namespace AdministrationService.LoadIndividualAgyCommDetailType

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        '============================================================================
        ' Properties
        '============================================================================
        <DataMember(Name:="AgencyCommissionDetailTypeId", EmitDefaultValue:=False)> Private m_AgencyCommissionDetailTypeId As Integer
#Region "Auto Property"
        ''' <summary>
        ''' The ID is an Integer here, so it holds at most 2,147,483,647, while several sibling
        ''' requests use Long IDs. A value of 0 is left out of the message because EmitDefaultValue
        ''' is False.
        ''' </summary>
        Public Property AgencyCommissionDetailTypeId() As Integer
            Get
                Return m_AgencyCommissionDetailTypeId
            End Get
            Set(ByVal value As Integer)
                m_AgencyCommissionDetailTypeId = value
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
    ''' KnownType registers AgencyCommissionDetailType with the serializer; this is the same type
    ''' used as the collection element below.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetailType))> Public Class ResponseData
        Inherits ResponseDataBase
        '============================================================================
        ' Member Variables
        '============================================================================
        <DataMember(Name:="IndividualAgyCommDetailType", EmitDefaultValue:=False)> Private m_IndividualAgyCommDetailType As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetailType)
        '############################################################################
        ' Properties
        '############################################################################
#Region "Auto-implemented Property"
        ''' <summary>
        ''' No initializer assigns m_IndividualAgyCommDetailType, so this reads Nothing until set.
        ''' Nothing is omitted on the wire, while an empty collection is written.
        ''' </summary>
        Public Property IndividualAgyCommDetailType() As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetailType)
            Get
                Return m_IndividualAgyCommDetailType
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetailType))
                m_IndividualAgyCommDetailType = value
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
        ''' Runs after this object has been written, following OnSerializingMethod, which runs
        ''' before.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        ''' <summary>
        ''' Runs once a received message has populated the fields. Fields whose members were absent
        ''' remain at their defaults, 0 or Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class
    <MessageContract(WrapperName:="LoadIndividualAgyCommDetailType.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The wrapper name matches the namespace name, as in the Request above.
    ''' </summary>
    <MessageContract(WrapperName:="LoadIndividualAgyCommDetailType.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
