' Declares the message pair whose request carries a CompanyId and whose response returns an
' InsCollection of the LoadLOBPerCompanyState object type under the member name
' LoadLOBPerCompanyState. Request and Response carry the data classes as message contracts, and
' the serializer uses the private DataMember fields.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.Agency
Namespace AdministrationService.LoadLOBPerCompanyState

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        '============================================================================
        ' Properties
        '============================================================================
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer
#Region "Auto Property"
        ''' <summary>
        ''' This is an Integer ID, so 2,147,483,647 is the largest value it holds. A value of 0 is
        ''' omitted from the message because EmitDefaultValue is False.
        ''' </summary>
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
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
    ''' The element type shares its simple name with the enclosing namespace and with the property
    ''' below. The full qualification keeps each reference pointing at the type.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.LoadLOBPerCompanyState))> Public Class ResponseData
        Inherits ResponseDataBase
        '============================================================================
        ' Member Variables
        '============================================================================
        <DataMember(Name:="LoadLOBPerCompanyState", EmitDefaultValue:=False)> Private m_LoadLOBPerCompanyState As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadLOBPerCompanyState)
        '############################################################################
        ' Properties
        '############################################################################
#Region "Auto-implemented Property"
        ''' <summary>
        ''' No initializer assigns the field, so this returns Nothing until set. Nothing is dropped
        ''' from the message, while an empty collection is written.
        ''' </summary>
        Public Property LoadLOBPerCompanyState() As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadLOBPerCompanyState)
            Get
                Return m_LoadLOBPerCompanyState
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.LoadLOBPerCompanyState))
                m_LoadLOBPerCompanyState = value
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
        ''' Runs after the serializer has written this object, paired with OnSerializingMethod
        ''' before it.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        ''' <summary>
        ''' Runs after a received message has filled the fields. Members the sender omitted leave 0
        ''' or Nothing behind.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class
    <MessageContract(WrapperName:="LoadLOBPerCompanyState.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The wrapper name must match the one the other side uses for this response.
    ''' </summary>
    <MessageContract(WrapperName:="LoadLOBPerCompanyState.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
