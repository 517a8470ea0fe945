' Defines the messages for loading agencies by CompanyStateLobId and agency code. RequestData
' carries these two filters. ResponseData returns an InsCollection of
' LoadAgencyBasedOnCompanyStateLobId objects and registers that type as known to the serializer.
' Request and Response wrap the data as WCF message contracts, and their wrapper names keep the
' lower-case b used in the namespace.
Option Strict On
Option Explicit On

#Region "Imports"

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

#End Region

Namespace AccountingService.LoadAgencybasedOnCompanyStateLobId
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


#Region "Data Members"

        ''' <summary>
        ''' A CompanyStateLobId of 0 is not written and arrives as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyStateLobId")>
        Private m_CompanyStateLobId As Integer
        ''' <summary>
        ''' This field has no initializer, so AgencyCode starts as Nothing, unlike the agency code
        ''' in the load-agency-activity request. Nothing is omitted from the message, while an empty
        ''' string is sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyCode")>
        Private m_AgencyCode As String

#End Region

#Region "Constructors/Destructors"
        Public Sub New()
        End Sub
#End Region

#Region "Properties"


        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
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
#End Region
    End Class

    <DataContract()>
    <KnownType(GetType(Accounting.LoadAgencyBasedOnCompanyStateLobId))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Data Members"
        <DataMember(EmitDefaultValue:=False, Name:="AgencyBasedOnCompanyStateLobId")>
        Private m_AgencyBasedOnCompanyStateLobId As InsCollection(Of Accounting.LoadAgencyBasedOnCompanyStateLobId)

#End Region

#Region "Constructors/Destructors"

        Public Sub New()
        End Sub


#End Region

#Region "Properties"

        ''' <summary>
        ''' The getter does not create a collection. The result is Nothing until it is set, and also
        ''' after a response with no such element.
        ''' </summary>
        Public Property AgencyBasedOnCompanyStateLobId() As InsCollection(Of Accounting.LoadAgencyBasedOnCompanyStateLobId)
            Get
                Return m_AgencyBasedOnCompanyStateLobId
            End Get
            Set(ByVal value As InsCollection(Of Accounting.LoadAgencyBasedOnCompanyStateLobId))
                m_AgencyBasedOnCompanyStateLobId = value
            End Set
        End Property


#End Region

#Region "OnSerializing/OnSerialized/OnDeserialized Methods"

        ''' <summary>
        ''' The serializer calls this before writing. The empty body means a Nothing collection is
        ''' simply left out.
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
        ''' Runs after reading. It leaves AgencyBasedOnCompanyStateLobId as received, which may be
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to initialize values to members, objects that were not Serialized.
        End Sub
#End Region


    End Class

    ''' <summary>
    ''' The WrapperName spells the operation with a lower-case b, as the namespace does, while the
    ''' result type is LoadAgencyBasedOnCompanyStateLobId. Clients must use the wrapper exactly as
    ''' written.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencybasedOnCompanyStateLobId.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors/Destructors"

        Public Sub New()
        End Sub

#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencybasedOnCompanyStateLobId.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors/Destructors"

        Public Sub New()
        End Sub

#End Region

    End Class

End Namespace
