' Defines the messages for saving an agency producer: the request carries one AgencyProducer, and
' the response returns an IsSaveProducer flag and an AgencyProducerId.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.SaveAgencyProducer
    <DataContract()> _
        Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' The property does no checks. A Nothing producer is omitted from the message and arrives
        ''' as Nothing.
        ''' </summary>
        <DataMember(Name:="AgencyProducer", EmitDefaultValue:=False)> _
            Private m_AgencyProducer As AgencyProducer

        Public Property AgencyProducer() As AgencyProducer
            Get
                Return m_AgencyProducer
            End Get
            Set(ByVal value As AgencyProducer)
                m_AgencyProducer = value
            End Set
        End Property
    End Class
    <DataContract()> _
        Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' A False value is not written and reads back as False, the same as an unset flag.
        ''' </summary>
        <DataMember(Name:="IsSaveProducer", EmitDefaultValue:=False)> _
                Private m_IsSaveProducer As Boolean

        Public Property IsSaveProducer() As Boolean
            Get
                Return m_IsSaveProducer
            End Get
            Set(ByVal value As Boolean)
                m_IsSaveProducer = value
            End Set
        End Property

        ''' <summary>
        ''' The id is an Integer. A value of 0 is omitted and read back as 0, so callers cannot tell
        ''' a zero id from a missing one.
        ''' </summary>
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> _
        Private m_AgencyProducerId As Integer
        Public Property AgencyProducerId() As Integer
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal value As Integer)
                m_AgencyProducerId = value
            End Set
        End Property

    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyProducer.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveAgencyProducer.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
