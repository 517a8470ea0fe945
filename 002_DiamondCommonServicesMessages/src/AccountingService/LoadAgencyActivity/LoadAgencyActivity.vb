' Defines the load-agency-activity messages under Option Strict, which rejects implicit narrowing
' conversions and late binding. RequestData filters by bill method, agency id or agency code,
' CompanyStateLobId and a date range. ResponseData returns an InsCollection of AgencyActivity
' together with an agency name and id. Request and Response are the WCF message contracts wrapping
' the two data classes, and both data classes register AgencyActivity as a known type.
Option Strict On
Option Explicit On

#Region "Imports"

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

#End Region

Namespace AccountingService.LoadAgencyActivity

    ''' <summary>
    ''' RequestData has no member of type AgencyActivity. The attribute only adds that type to the
    ''' serializer's known types for this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Accounting.AgencyActivity))>
    Public Class RequestData
        Inherits RequestDataBase


#Region "Data Members"
        <DataMember(EmitDefaultValue:=False, Name:="BillMethodId")>
        Private m_BillMethodId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="AgencyId")>
        Private m_AgencyId As Integer
        ''' <summary>
        ''' The String.Empty initializer applies only to objects built with New.
        ''' DataContractSerializer creates objects without running initializers, so if the sender
        ''' set Nothing, the deserialized request holds Nothing here, not an empty string. An empty
        ''' string is not a default value, so it is still sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyCode")>
        Private m_AgencyCode As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="CompanyStateLobId")>
        Private m_CompanyStateLobId As Integer
        ''' <summary>
        ''' Both dates are dropped from the message at Date.MinValue. A request that sets neither
        ''' date reaches the service with 1/1/0001 for both.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StartDate")>
        Private m_StartDate As Date
        <DataMember(EmitDefaultValue:=False, Name:="EndDate")>
        Private m_EndDate As Date
#End Region

#Region "Constructors/Destructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"


        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal value As Integer)
                m_BillMethodId = value
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property AgencyCode() As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal value As String)
                m_AgencyCode = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

        Public Property StartDate() As Date
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As Date)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate() As Date
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As Date)
                m_EndDate = value
            End Set
        End Property
#End Region
    End Class

    <DataContract()>
    <KnownType(GetType(Accounting.AgencyActivity))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Data Members"
        ''' <summary>
        ''' Unlike the batch waive Records property, this getter does not create a collection.
        ''' AgencyActivity can be Nothing before it is set, and also after reading a response in
        ''' which the sender left it Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyActivity")>
        Private m_AgencyActivity As InsCollection(Of Accounting.AgencyActivity)
        ''' <summary>
        ''' Starts as an empty string only for a locally constructed response. After deserialization
        ''' it is Nothing whenever the sender's value was Nothing, because the initializer does not
        ''' run.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyName")>
        Private m_AgencyName As String = String.Empty
        ''' <summary>
        ''' The response carries its own AgencyId, separate from the request's. A value of 0 is not
        ''' sent and reads as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyId")>
        Private m_AgencyId As Integer

#End Region

#Region "Constructors/Destructors"

        Public Sub New()
        End Sub

#End Region

#Region "Properties"
        Public Property AgencyActivity() As InsCollection(Of Accounting.AgencyActivity)
            Get
                Return m_AgencyActivity
            End Get
            Set(ByVal value As InsCollection(Of Accounting.AgencyActivity))
                m_AgencyActivity = value
            End Set
        End Property
        Public Property AgencyName() As String
            Get
                Return m_AgencyName
            End Get
            Set(ByVal value As String)
                m_AgencyName = value
            End Set
        End Property
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

#End Region

#Region "OnSerializing/OnSerialized/OnDeserialized Methods"

        ''' <summary>
        ''' The serializer calls this before writing the response. The body is empty, so the message
        ''' content comes only from the data member fields.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to prepare the object for Serializing.
        End Sub


        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to clean up/reset any object's state after it has been serialized (if needed).
        End Sub

        ''' <summary>
        ''' Called after the serializer has filled the fields. Since no constructor ran, nothing
        ''' here resets members that arrived as Nothing, such as AgencyActivity or AgencyName.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to initialize values to members, objects that were not Serialized.
        End Sub
#End Region


    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyActivity.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors/Destructors"

        Public Sub New()
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' WrapperName gives this reply its SOAP body wrapper. Clients match on this string, not on the
    ''' class name.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyActivity.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors/Destructors"

        Public Sub New()
        End Sub

#End Region

    End Class

End Namespace
