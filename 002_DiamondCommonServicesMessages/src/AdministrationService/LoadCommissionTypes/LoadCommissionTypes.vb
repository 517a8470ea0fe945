' Declares the messages for an operation whose request has no parameters of its own and whose
' response returns an InsCollection of AgencyCommission in CommissionTypes. Request and Response
' wrap the two data classes as message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace AdministrationService.LoadCommissionTypes

    ''' <summary>
    ''' Adds no DataMember fields, so the request body holds only what RequestDataBase serializes.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        '============================================================================
        ' Constructors
        '============================================================================
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyCommission))> Public Class ResponseData
        Inherits ResponseDataBase
        '============================================================================
        ' Member Variables
        '============================================================================
        <DataMember(Name:="CommissionTypes", EmitDefaultValue:=False)> Private m_CommissionTypes As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommission)
        '############################################################################
        ' Properties
        '############################################################################
#Region "Auto-implemented Property"
        ''' <summary>
        ''' Nothing assigns m_CommissionTypes at construction. The data contract serializer also
        ''' skips constructors when it rebuilds a received object, so a response that omitted the
        ''' member yields Nothing here.
        ''' </summary>
        Public Property CommissionTypes() As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommission)
            Get
                Return m_CommissionTypes
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommission))
                m_CommissionTypes = value
            End Set
        End Property
#End Region

        '============================================================================
        ' Member Functions
        '============================================================================
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        ''' <summary>
        ''' The serializer invokes this after deserialization completes. At that point every
        ''' DataMember field holds the received value, or Nothing where the member was absent.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class
    <MessageContract(WrapperName:="LoadCommissionTypes.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The WrapperName string, not the class name, identifies this response body on the wire.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCommissionTypes.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
