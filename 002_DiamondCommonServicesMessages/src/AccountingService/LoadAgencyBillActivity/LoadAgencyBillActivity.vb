' Defines the load-agency-bill-activity messages under Option Strict and Option Explicit. The
' request selects by agency id, date range and bill method id, and can also carry a single
' AgencyBillActivity object. The response returns CompanyId, StateId and LobId plus an
' InsCollection of AgencyBillActivity, whose getter creates an empty collection when none is set.
' Request and Response are the WCF message contracts for the two data classes.
Option Strict On
Option Explicit On

#Region "Imports"

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

#End Region

Namespace AccountingService.LoadAgencyBillActivity

    <DataContract()>
    <KnownType(GetType(Accounting.AgencyBillActivity))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Data Members"
        ''' <summary>
        ''' Each integer filter is omitted from the message when 0 and reads as 0 on the service
        ''' side. The two dates behave the same way at Date.MinValue, arriving as 1/1/0001.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyId")>
        Private m_AgencyId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="StartDate")>
        Private m_StartDate As Date
        <DataMember(EmitDefaultValue:=False, Name:="EndDate")>
        Private m_EndDate As Date
        <DataMember(EmitDefaultValue:=False, Name:="BillMethodId")>
        Private m_BillMethodId As Integer
        ''' <summary>
        ''' The field and property are named AgencyActivity, but the wire name is
        ''' AgencyBillActivity. Clients see only the wire name, and a Nothing object is left out of
        ''' the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyBillActivity")>
        Private m_AgencyActivity As Accounting.AgencyBillActivity

#End Region

#Region "Constructors/Destructors"
        Public Sub New()
        End Sub
#End Region


#Region "Properties"

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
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

        Public Property BillMethodId() As Integer
            Get
                Return m_BillMethodId
            End Get
            Set(ByVal value As Integer)
                m_BillMethodId = value
            End Set
        End Property
        ''' <summary>
        ''' The getter returns the field as is, so the property is Nothing until a caller assigns an
        ''' AgencyBillActivity.
        ''' </summary>
        Public Property AgencyActivity() As Accounting.AgencyBillActivity
            Get
                Return m_AgencyActivity
            End Get
            Set(ByVal value As Accounting.AgencyBillActivity)
                m_AgencyActivity = value
            End Set
        End Property
#End Region

    End Class

    ''' <summary>
    ''' The two KnownType attributes add both activity types to the serializer's known types for
    ''' this response contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Accounting.AgencyActivity))>
    <KnownType(GetType(Accounting.AgencyBillActivity))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Data Members"
        ''' <summary>
        ''' CompanyId, StateId and LobId come back to the caller as separate integers. Each is
        ''' omitted from the message when 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CompanyId")>
        Private m_CompanyId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="StateId")>
        Private m_StateId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="LobId")>
        Private m_LobId As Integer
        ''' <summary>
        ''' The response reuses the wire name AgencyBillActivity, here for a collection rather than
        ''' the single object the request sends.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyBillActivity")>
        Private m_AgencyActivity As InsCollection(Of Accounting.AgencyBillActivity)

#End Region

#Region "Constructors/Destructors"

        Public Sub New()
        End Sub

#End Region

#Region "Properties"
        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

        ''' <summary>
        ''' Reading the property when the field is Nothing creates and stores an empty collection,
        ''' so a caller can loop over it or call Add without a null check. A response nobody filled
        ''' or read sends no element at all. On the receiving side, the first read then yields an
        ''' empty collection.
        ''' </summary>
        Public Property AgencyActivity() As InsCollection(Of Accounting.AgencyBillActivity)
            Get
                If m_AgencyActivity Is Nothing Then
                    m_AgencyActivity = New InsCollection(Of Accounting.AgencyBillActivity)
                End If
                Return m_AgencyActivity
            End Get
            Set(ByVal value As InsCollection(Of Accounting.AgencyBillActivity))
                m_AgencyActivity = value
            End Set
        End Property

#End Region

#Region "OnSerializing/OnSerialized/OnDeserialized Methods"

        ''' <summary>
        ''' The serializer calls this before writing. The body is empty, so an AgencyActivity
        ''' collection that was never touched is still omitted.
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
        ''' Runs after deserialization. The body does not create the collection, so that still
        ''' happens only in the getter.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to initialize values to members, objects that were not Serialized.
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' These Request and Response classes add only their wrapper names and empty constructors on
    ''' top of the generic bases.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyBillActivity.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors/Destructors"
        Public Sub New()
        End Sub
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyBillActivity.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors/Destructors"
        Public Sub New()
        End Sub
#End Region

    End Class

End Namespace
