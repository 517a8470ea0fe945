' Request and response pair for loading agency commission detail types for one company-state-LOB
' record. The caller sets CompanyStateLobID on RequestData, and the reply returns
' AgencyCommissionDetailType items in ResponseData.DetailType. The wrapper names in the two
' MessageContract attributes are literal strings the receiving side must expect exactly as
' written.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgyCommDetailType

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, an ID of 0 is not written at all. The receiver then reads
        ''' it back as the Long default of 0, so 0 and unset look the same on the other side.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobID", EmitDefaultValue:=False)>
        Private m_CompanyStateLobID As Long
        Public Property CompanyStateLobID() As Long
            Get
                Return m_CompanyStateLobID
            End Get
            Set(ByVal value As Long)
                m_CompanyStateLobID = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoasAgyCommDetailType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(AgencyCommissionDetailType))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' No initializer and no lazy check, so DetailType is Nothing until it is set or read, and
        ''' in that state it is omitted from the message.
        ''' </summary>
        <DataMember(Name:="DetailType", EmitDefaultValue:=False)>
        Private m_DetailType As InsCollection(Of AgencyCommissionDetailType)
        Public Property DetailType() As InsCollection(Of AgencyCommissionDetailType)
            Get
                Return m_DetailType
            End Get
            Set(ByVal value As InsCollection(Of AgencyCommissionDetailType))
                m_DetailType = value
            End Set
        End Property

        <OnSerializing()> _
       Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAgyCommDetailType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
