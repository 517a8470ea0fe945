' Defines the messages for saving an agency receipt. The request sends one AgencyReceipt; the
' response returns a success flag together with an AgencyReceipt of its own, so a receipt can
' travel back to the caller. Both data classes register AgencyReceipt as a known type, and Request
' and Response wrap them in message contracts with fixed wrapper names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting
Imports System.ServiceModel

Namespace AccountingService.SaveAgencyReceipts
<DataContract()> _
<KnownType(GetType(AgencyReceipt))> _
        Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="AgencyReceipt")> Private m_AgencyReceipt As AgencyReceipt
        Public Property AgencyReceipt() As AgencyReceipt
            Get
                Return m_AgencyReceipt
            End Get
            Set(ByVal value As AgencyReceipt)
                m_AgencyReceipt = value
            End Set
        End Property
    End Class

    <DataContract()> _
    <KnownType(GetType(AgencyReceipt))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written and reads back as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Independent of the request's AgencyReceipt field; it is Nothing, and omitted from the
        ''' message, until it is assigned.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AgencyReceipt")> Private m_AgencyReceipt As AgencyReceipt
        Public Property AgencyReceipt() As AgencyReceipt
            Get
                Return m_AgencyReceipt
            End Get
            Set(ByVal value As AgencyReceipt)
                m_AgencyReceipt = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveAgencyReceipts.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveAgencyReceipts.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
