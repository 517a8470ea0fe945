' Declares the messages for one administration operation. RequestData carries a single
' AgencyCommissionID, and ResponseData returns an InsCollection of AgencyCommissionInfo. Each data
' class travels inside its MessageContract envelope, Request or Response, whose generic base is
' closed over the matching data class. The serializer reads and writes the private fields marked
' DataMember, not the properties, so the wire format comes from the DataMember names rather than
' the field or property names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects
Namespace AdministrationService.LoadCommission

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        '============================================================================
        ' Properties
        '============================================================================
        <DataMember(Name:="AgencyCommissionID", EmitDefaultValue:=False)> Private m_AgencyCommissionID As Long
#Region "Auto Property"
        ''' <summary>
        ''' With EmitDefaultValue False, an ID of 0 is left out of the message. The receiver's field
        ''' then stays at the Long default of 0, so 0 and an unset ID look the same.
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

    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyCommissionInfo))>
    Public Class ResponseData
        Inherits ResponseDataBase
        '============================================================================
        ' Member Variables
        '============================================================================
        <DataMember(Name:="Commission", EmitDefaultValue:=False)> Private m_Commission As InsCollection(Of AgencyCommissionInfo)

        '############################################################################
        ' Properties
        '############################################################################

#Region "Auto-implemented Property"

        ''' <summary>
        ''' No initializer or constructor fills m_Commission. This returns Nothing on a fresh
        ''' ResponseData, and also on a received one whose message left the member out, until a
        ''' collection is assigned.
        ''' </summary>
        Public Property Commission() As InsCollection(Of AgencyCommissionInfo)
            Get
                Return m_Commission
            End Get
            Set(ByVal value As InsCollection(Of AgencyCommissionInfo))
                m_Commission = value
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
        ''' The serializer calls this after it has filled the fields from an incoming message. The
        ''' single StreamingContext parameter is the signature such callbacks require.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class
    <MessageContract(WrapperName:="LoadCommission.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadCommission.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
