' Defines the load-agency-payments messages under Option Strict and Option Explicit. The request
' carries a single UsersId, and the response returns an InsCollection of AgencyPayQueue.
' ResponseData registers AgencyPayQueue as a known type for the serializer. Request and Response
' are the WCF message wrappers.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AccountingService.LoadAgencyPayments

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A UsersId of 0 is not written and reaches the service as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="UsersId")>
        Private m_UsersId As Integer

        Public Sub New()
        End Sub

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                m_UsersId = value
            End Set
        End Property

    End Class

    <DataContract()> _
    <KnownType(GetType(Accounting.AgencyPayQueue))> _
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(EmitDefaultValue:=False, Name:="AgencyPayments")> _
        Private m_AgencyPayments As InsCollection(Of Accounting.AgencyPayQueue)

        Public Sub New()
            ' This explicit call is the same one VB inserts when a constructor omits it, and it
            ' runs before the rest of this constructor. Deserialization bypasses this constructor
            ' entirely.
            MyBase.New()

        End Sub

        ''' <summary>
        ''' No default collection is created, so AgencyPayments is Nothing until a caller assigns
        ''' one. It is also Nothing after a response that had no such element.
        ''' </summary>
        Public Property AgencyPayments() As InsCollection(Of Accounting.AgencyPayQueue)
            Get
                Return m_AgencyPayments
            End Get
            Set(ByVal value As InsCollection(Of Accounting.AgencyPayQueue))
                m_AgencyPayments = value
            End Set
        End Property

#Region "OnSerializing/OnSerialized/OnDeserialized Methods"

        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to prepare the object for Serializing.
        End Sub


        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to clean up/reset any object's state after it has been serialized (if needed).
        End Sub

        ''' <summary>
        ''' Called once the serializer has read the response. The body does not fill in a missing
        ''' AgencyPayments.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            'Can be used to initialize values to members, objects that were not Serialized.
        End Sub
#End Region


    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyPayments.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


        Public Sub New()
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyPayments.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


        Public Sub New()
        End Sub

    End Class

End Namespace
