' Defines the load-agency-bill-payment-detail messages. RequestData selects by agency id, agency
' activity id, statement month and year, and accounting batch id. ResponseData returns a
' collection of AgencyBillPaymentDetail under the name PolicyInfo, plus a Success flag. Request
' and Response declare no members, so VB gives each the default parameterless constructor.
Option Strict On
Option Explicit On


#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Accounting

#End Region

Namespace AccountingService.LoadAgencyBillPaymentDetail

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Data Members"
        <DataMember(EmitDefaultValue:=False, Name:="AgencyId")>
        Private m_AgencyId As Integer
        <DataMember(EmitDefaultValue:=False, Name:="AgencyActivityId")>
        Private m_AgencyActivityId As Integer
        ''' <summary>
        ''' StatementMonth and StatementYear are plain integers, and the class accepts any value for
        ''' them. A month or year of 0 is left out of the message and reads as 0 on the service
        ''' side.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="StatementMonth")>
        Private m_StatementMonth As Integer
        <DataMember(EmitDefaultValue:=False, Name:="StatementYear")>
        Private m_StatementYear As Integer
        <DataMember(EmitDefaultValue:=False, Name:="AccountingBatchId")>
        Private m_AccountingBatchId As Integer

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

        Public Property AgencyActivityId() As Integer
            Get
                Return m_AgencyActivityId
            End Get
            Set(ByVal value As Integer)
                m_AgencyActivityId = value
            End Set
        End Property

        Public Property StatementMonth() As Integer
            Get
                Return m_StatementMonth
            End Get
            Set(ByVal value As Integer)
                m_StatementMonth = value
            End Set
        End Property

        Public Property StatementYear() As Integer
            Get
                Return m_StatementYear
            End Get
            Set(ByVal value As Integer)
                m_StatementYear = value
            End Set
        End Property
        Public Property AccountingBatchId() As Integer
            Get
                Return m_AccountingBatchId
            End Get
            Set(ByVal value As Integer)
                m_AccountingBatchId = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Data Members"

        ''' <summary>
        ''' The New initializer gives a locally built response an empty PolicyInfo collection. The
        ''' serializer skips constructors and initializers, though, so after deserialization
        ''' PolicyInfo is Nothing if the sender had Nothing. The getter does not recreate it. An
        ''' empty collection is not a default value, so it is sent and arrives empty.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PolicyInfo")>
        Private m_PolicyInfo As New InsCollection(Of AgencyBillPaymentDetail)
        ''' <summary>
        ''' False is not written, so a receiver reading a response without this element sees False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

#End Region

#Region "Properties"

        Public Property PolicyInfo() As InsCollection(Of AgencyBillPaymentDetail)
            Get
                Return m_PolicyInfo
            End Get
            Set(ByVal value As InsCollection(Of AgencyBillPaymentDetail))
                m_PolicyInfo = value
            End Set
        End Property
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Importing System.ServiceModel lets MessageContract appear here without its namespace. The
    ''' wrapper name still fixes the SOAP body element.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAgencyBillPaymentDetail.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyBillPaymentDetail.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
